Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Mono's Windows Forms wants one UI thread: every test runs its form work on this one.
''' </summary>
Public Module UiThread
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim thread As New Thread(Sub()
                                     For Each item In work.GetConsumingEnumerable()
                                         item()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Public Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using finished As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             finished.Set()
                         End Try
                     End Sub)
            finished.Wait()
        End Using
        failure?.Throw()
    End Sub
End Module

''' <summary>
''' The catalog as another connection sees it, through the SQL Server stand-in that the test command
''' starts on a new database. Values go in as @p0, @p1 and so on.
''' </summary>
Public Module Catalog
    Public Const StoreDate = "12/01/2026 08:00:00 AM"

    ''' <summary>
    ''' No deliveries, every location free.
    ''' </summary>
    Public Sub Reset()
        Execute("DELETE FROM TBL_Records")
        Execute("UPDATE TBL_Locations SET Available = 'YES'")
    End Sub

    ''' <summary>
    ''' A delivery stored on a rack, or already picked when it has a pick date.
    ''' </summary>
    Public Sub Store(delivery As String, plant As String, location As String, Optional pickDate As String = Nothing)
        Execute("INSERT INTO TBL_Records (StoreDate, Delivery, Plant, Location, PickDate) VALUES (@p0, @p1, @p2, @p3, @p4)",
                StoreDate, delivery, plant, location, If(pickDate, CObj(DBNull.Value)))
        If pickDate Is Nothing Then Execute("UPDATE TBL_Locations SET Available = 'NO' WHERE Location = @p0", location)
    End Sub

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using connection As New SqlConnection("Data Source=127.0.0.1;Initial Catalog=PKXDRacks;User Id=sa"),
              command As New SqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function

    Public Sub Execute(sql As String, ParamArray values() As Object)
        Scalar(sql, values)
    End Sub

    ''' <summary>
    ''' The connections open to port 1433 (hex 0599) on this machine, pooled ones among them: the
    ''' lines of /proc/net/tcp whose remote end is that port and whose state is established (01).
    ''' </summary>
    Public Function OpenConnections() As Integer
        Return File.ReadAllLines("/proc/net/tcp").Skip(1).Select(Function(line) line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).
            Count(Function(fields) fields(2).EndsWith(":0599") AndAlso fields(3) = "01")
    End Function
End Module

''' <summary>
''' A form of the program, shown and driven as a user would: text typed, buttons clicked, lists
''' opened. Message boxes are answered as they open, and their texts kept in Messages.
''' </summary>
Public Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As Form
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answerer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(Optional form As Form = Nothing)
        Me.Form = If(form, New Form1)
        AddHandler answerer.Tick, AddressOf AnswerMessageBoxes
        answerer.Start()
        Me.Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The main form as the program's start makes it.
    ''' </summary>
    Public Shared Function MainForm() As Form
        Dim application = Activator.CreateInstance(GetType(Form1).Assembly.GetType("PKXDRacks.My.MyApplication"), True)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        application.GetType().GetMethod("OnCreateMainForm", flags).Invoke(application, Nothing)
        Return CType(application.GetType().GetProperty("MainForm", flags).GetValue(application), Form)
    End Function

    Public Function Find(Of T As Control)(name As String) As T
        Return CType(Form.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Text(name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Public Sub Type(name As String, value As String)
        Find(Of Control)(name).Text = value
    End Sub

    Public Sub Click(name As String)
        Find(Of Button)(name).PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub PressEnter(name As String)
        Raise(name, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Clicks a list open and gives what it offers.
    ''' </summary>
    Public Function OpenList(name As String) As String()
        Raise(name, "OnClick", EventArgs.Empty)
        Return Find(Of ComboBox)(name).Items.Cast(Of Object).Select(Function(item) item.ToString()).ToArray()
    End Function

    Public Sub Choose(name As String, item As String)
        Find(Of ComboBox)(name).SelectedItem = item
    End Sub

    ''' <summary>
    ''' A grid's rows, each as its cells joined by "|".
    ''' </summary>
    Public Function Rows(name As String) As String()
        Return Find(Of DataGridView)(name).Rows.Cast(Of DataGridViewRow).
            Select(Function(row) String.Join("|", row.Cells.Cast(Of DataGridViewCell).Select(Function(cell) Convert.ToString(cell.Value)))).ToArray()
    End Function

    Private Sub Raise(name As String, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Find(Of Control)(name), {e})
        Application.DoEvents()
    End Sub

    Private Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(open) open.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
            box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        Form.Dispose()
        Application.DoEvents()
    End Sub
End Class

''' <summary>
''' The labels that the PDF printer prints: each page lands as a PDF in ~/PDF.
''' </summary>
Public Module Labels
    Private ReadOnly folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>
    ''' The text of the label that an action prints. The label is drawn for wider stock than the
    ''' printer's A4 page, so the text is read past the page's edge.
    ''' </summary>
    Public Function PrintedBy(action As Action) As String
        Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder), {})
        action()
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do
            Thread.Sleep(500)
            For Each label In If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").Except(before), {})
                Dim text = Read(label)
                If text <> "" Then Return text
            Next
        Loop Until DateTime.Now > deadline
        Return ""
    End Function

    Private Function Read(label As String) As String
        Dim start As New ProcessStartInfo("pdftotext", $"-x 0 -y 0 -W 3000 -H 3000 ""{label}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using reader = Process.Start(start)
            Dim text = reader.StandardOutput.ReadToEnd()
            reader.WaitForExit()
            Return If(reader.ExitCode = 0, text, "")
        End Using
    End Function
End Module
