' Tracks deliveries held at rack locations in a SQL Server database, with one form handling four
' jobs: storing a new delivery, picking it up, reprinting its label and moving it to another
' location. Storing marks a location in TBL_Locations as unavailable, prints a label and inserts a
' TBL_Records row. Picking stamps the row's PickDate and frees the location, and a move frees the
' old location, takes the new one and rewrites the row. The helper methods take no parameters and
' read the form's controls directly, so each handler fills those controls first, calls the helpers
' in a set order and clears the controls last. Three grids show unpicked, picked and all records;
' they are refilled after each change, and each can be copied to a new Excel worksheet.
Imports System.Data.SqlClient

Public Class Form1
    ''' <summary>
    ''' Fills the store panel's location list with the locations whose Available flag is 'YES'. The
    ''' query runs on every click, so a location taken since the last click no longer appears.
    ''' Clearing the items first keeps repeated clicks from adding duplicates.
    ''' </summary>
    Private Sub LocationComboBox_Click(sender As Object, e As EventArgs) Handles LocationComboBox.Click
        LocationComboBox.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        Dim LocationConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")

        Dim SqlString As String = String.Empty


        Dim cmd As SqlCommand, reader As SqlDataReader

        ' The command is built around the still-empty string, so CommandText must be set again
        ' below once the query text is assigned.
        cmd = New SqlCommand(SqlString, LocationConnection)

        SqlString = "SELECT Location from TBL_Locations WHERE Available = 'YES'"

        cmd.CommandText = SqlString
        cmd.Connection = LocationConnection

        LocationConnection.Open()

        reader = cmd.ExecuteReader

        ' Each row adds its Location value as a list item, in whatever order the server returns
        ' them, since the query has no ORDER BY.
        While reader.Read()
            LocationComboBox.Items.Add(reader("Location"))
        End While
        reader.Close()
        LocationConnection.Close()

        Cursor.Current = Cursors.Default


    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Stores a new delivery. Delivery, plant and location are checked in that order, and only the
    ''' first missing one is reported.
    ''' </summary>
    Private Sub AssignButton_Click(sender As Object, e As EventArgs) Handles AssignButton.Click
        If DeliveryTextBox.Text = "" Then
            MsgBox("Delivery is Required", MsgBoxStyle.Information)
        ElseIf PlantComboBox.Text = "" Then
            MsgBox("Plant is Required", MsgBoxStyle.Information)
        ElseIf LocationComboBox.Text = "" Then
            MsgBox("Location is Required", MsgBoxStyle.Information)
        Else
            ' The timestamp comes from the database server's clock rather than the local PC, so
            ' every workstation stamps with the same time. The format pairs a 24-hour hour with an
            ' AM/PM marker, so a server time of 2:05:09 in the afternoon is written as 14:05:09
            ' PM.
            Using SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & "; User Id=sa")
                SqlConnection.Open()
                Dim cmd As New SqlCommand("SELECT GETDATE()", SqlConnection)
                Dim t As DateTime = CType(cmd.ExecuteScalar(), DateTime)
                DateLabel.Text = t.ToString("MM/dd/yyyy HH:mm:ss tt")

            End Using
            ' The location flag, the printed label and the new record all read the store panel's
            ' controls, so these three steps must run before the fields below are cleared.
            ' DisableLocation takes the location first, so it drops out of the list on the next
            ' click.
            DisableLocation()

            ' Print renders the page through PrintDocument1_PrintPage, which draws PlantComboBox,
            ' DeliveryTextBox and LocationComboBox as they stand at this moment.
            PrintDocument1.Print()

            ' StoreDelivery writes DateLabel's text as StoreDate, which is why DateLabel is filled
            ' above and cleared only afterwards.
            StoreDelivery()

            DateLabel.Text = ""
            DeliveryTextBox.Text = ""
            ' SelectedIndex -1 clears the selection, so the next delivery starts with an empty
            ' plant and location.
            PlantComboBox.SelectedIndex = -1
            LocationComboBox.SelectedIndex = -1
            DeliveryTextBox.Focus()

            ' Refreshes all three grids so the new record shows in the on-rack and all-deliveries
            ' views.
            DeliveriesOnRack()
            PickedUpDeliveries()
            AllDeliveries()

        End If

    End Sub

    ''' <summary>
    ''' Inserts one TBL_Records row for the delivery on the store panel. PickDate is left unset, so
    ''' DeliveriesOnRack lists the delivery as still on a rack.
    ''' </summary>
    Sub StoreDelivery()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "insert into TBL_Records (StoreDate,Delivery,Plant,Location) VALUES (@StoreDate, @Delivery, @Plant, @Location)"

        cmd = New SqlCommand(SqlString, SqlConnection)
        ' StoreDate is sent as the formatted text from DateLabel, not as a DateTime value, so the
        ' parameter is a string.
        cmd.Parameters.AddWithValue("@StoreDate", DateLabel.Text)
        cmd.Parameters.AddWithValue("@Delivery", DeliveryTextBox.Text)
        cmd.Parameters.AddWithValue("@Plant", PlantComboBox.Text)
        cmd.Parameters.AddWithValue("@Location", LocationComboBox.Text)


        ' The insert runs only when all three fields hold text. Otherwise nothing is written and
        ' "Missing Information" is shown.
        If (DeliveryTextBox.Text <> "" And PlantComboBox.Text <> "" And LocationComboBox.Text <> "") Then
            SqlConnection.Open()
            Try
                cmd.ExecuteNonQuery()
                MsgBox("Record Saved")
                ' Refreshes the on-rack grid at once. A failed insert shows the error and leaves
                ' the grid as it was.
                DeliveriesOnRack()
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
            End Try
            SqlConnection.Close()
        Else
            MsgBox("Missing Information")
        End If
    End Sub

    ''' <summary>
    ''' Sets the chosen location's Available flag to 'NO', so both location lists stop offering it.
    ''' A location name with no matching row updates nothing and raises no error.
    ''' </summary>
    Sub DisableLocation()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "UPDATE TBL_Locations set Available = 'NO' WHERE Location = @Location"
        cmd = New SqlCommand(SqlString, SqlConnection)
        cmd.Parameters.AddWithValue("@Location", LocationComboBox.Text)


        SqlConnection.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        SqlConnection.Close()
    End Sub

    ''' <summary>
    ''' Sets the picked delivery's location back to 'YES'. It reads PickLocationTextBox, which
    ''' FindPickButton_Click fills from the record, so it must run before PickButton_Click clears
    ''' that box.
    ''' </summary>
    Sub EnableLocation()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "UPDATE TBL_Locations set Available = 'YES' WHERE Location = @Location"
        cmd = New SqlCommand(SqlString, SqlConnection)
        cmd.Parameters.AddWithValue("@Location", PickLocationTextBox.Text)


        SqlConnection.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        SqlConnection.Close()
    End Sub

    ''' <summary>
    ''' Fills the three grids when the form opens, so every view is current before any action is
    ''' taken.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DeliveriesOnRack()
        PickedUpDeliveries()
        AllDeliveries()
    End Sub

    ''' <summary>
    ''' Looks up a delivery to pick, and enables PickButton only when the record exists and has no
    ''' pick date yet.
    ''' </summary>
    Private Sub FindPickButton_Click(sender As Object, e As EventArgs) Handles FindPickButton.Click
        Cursor.Current = Cursors.WaitCursor

        Dim FindPickConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")

        Dim SqlString As String = String.Empty


        Dim cmd As SqlCommand, reader As SqlDataReader

        cmd = New SqlCommand(SqlString, FindPickConnection)

        ' Matches on Delivery alone. If several rows share the number, the loop below leaves the
        ' last row's values in the fields.
        SqlString = "SELECT * from TBL_Records WHERE Delivery = @Delivery"

        cmd.CommandText = SqlString
        cmd.Parameters.AddWithValue("@Delivery", FindPickDeliveryTextBox.Text)
        cmd.Connection = FindPickConnection

        FindPickConnection.Open()

        reader = cmd.ExecuteReader

        ' Each search starts from a blank pick panel with PickButton disabled, so a delivery that is
        ' not found leaves no earlier delivery on screen or ready to pick.
        PickDeliveryTextBox.Text = ""
        PickPlantTextBox.Text = ""
        PickLocationTextBox.Text = ""
        PickDateLabel.Text = ""
        PickButton.Enabled = False
        ' For a delivery not yet picked, PickDate is NULL and reader("PickDate") returns DBNull,
        ' which VB cannot convert to String. The empty Catch swallows that error after delivery,
        ' plant and location are already set, leaving PickDateLabel blank. A blank PickDateLabel
        ' therefore means "not picked" in the test below.
        While reader.Read()
            Try
                PickDeliveryTextBox.Text = reader("Delivery")
                PickPlantTextBox.Text = reader("Plant")
                PickLocationTextBox.Text = reader("Location")
                PickDateLabel.Text = reader("PickDate")


            Catch ex As Exception
            End Try

        End While
        reader.Close()
        FindPickConnection.Close()
        Cursor.Current = Cursors.Default

        ' The not-found test reads PickDeliveryTextBox, which the search blanked before reading.
        If PickDeliveryTextBox.Text = "" Then
            MsgBox("Delivery Not Found", MsgBoxStyle.Exclamation)
            PickDeliveryTextBox.Text = ""
            PickPlantTextBox.Text = ""
            PickLocationTextBox.Text = ""
            PickDateLabel.Text = ""
            FindPickDeliveryTextBox.Text = ""
            FindPickDeliveryTextBox.Focus()
        ElseIf PickDeliveryTextBox.Text <> "" And PickDateLabel.Text <> "" Then
            MsgBox("Delivery was Already Picked", MsgBoxStyle.Exclamation)
            PickDeliveryTextBox.Text = ""
            PickPlantTextBox.Text = ""
            PickLocationTextBox.Text = ""
            PickDateLabel.Text = ""
            FindPickDeliveryTextBox.Text = ""
            FindPickDeliveryTextBox.Focus()
        Else
            FindPickDeliveryTextBox.Text = ""
            PickButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills DataGridView1 with records that have no PickDate, meaning deliveries still on a rack,
    ''' sorted by plant. The column aliases become the grid's headers, which the Excel export
    ''' copies.
    ''' </summary>
    Sub DeliveriesOnRack()


        Dim FindConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        FindConnection.Open()


        Dim str As String
        str = "SELECT StoreDate as [Store Date],Delivery,Plant,Location FROM TBL_Records WHERE PickDate IS NULL ORDER BY Plant ASC"
        Dim ds As New DataSet
        Try
            Dim da As New SqlDataAdapter(str, FindConnection)
            ' A query that matches nothing still yields a table with no rows, so the grid is
            ' emptied rather than an error raised.
            da.Fill(ds, "TBL_Records")
            DataGridView1.DataSource = ds.Tables(0)

        Catch ex As Exception
            ' This message shows only when the query or fill throws, because an empty result is
            ' not an exception.
            MessageBox.Show("No Records Found")

        End Try
        FindConnection.Close()
    End Sub

    ''' <summary>
    ''' Picks the delivery found by FindPickButton_Click. The pick time is taken from the server
    ''' clock, in the same format as the store time.
    ''' </summary>
    Private Sub PickButton_Click(sender As Object, e As EventArgs) Handles PickButton.Click
        Using SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & "; User Id=sa")
            SqlConnection.Open()
            Dim cmd As New SqlCommand("SELECT GETDATE()", SqlConnection)
            Dim t As DateTime = CType(cmd.ExecuteScalar(), DateTime)
            PickDateLabel.Text = t.ToString("MM/dd/yyyy HH:mm:ss tt")
        End Using

        ' EnableLocation reads PickLocationTextBox, and PickDelivery reads PickDateLabel and
        ' PickDeliveryTextBox, so both run before the panel is cleared below.
        EnableLocation()
        PickDelivery()

        PickDateLabel.Text = ""
        PickDeliveryTextBox.Text = ""
        PickPlantTextBox.Text = ""
        PickLocationTextBox.Text = ""
        FindPickDeliveryTextBox.Focus()

        ' Refreshing all three grids moves the delivery from the on-rack view to the picked view.
        DeliveriesOnRack()
        PickedUpDeliveries()
        AllDeliveries()
    End Sub

    ''' <summary>
    ''' Writes the pick time to every TBL_Records row with the panel's delivery number. After this,
    ''' DeliveriesOnRack no longer lists the delivery, and the pick and update searches report it as
    ''' already picked.
    ''' </summary>
    Sub PickDelivery()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "UPDATE TBL_Records set PickDate = @PickDate WHERE Delivery = @Delivery"

        cmd = New SqlCommand(SqlString, SqlConnection)
        cmd.Parameters.AddWithValue("@PickDate", PickDateLabel.Text)
        cmd.Parameters.AddWithValue("@Delivery", PickDeliveryTextBox.Text)


        ' All three pick fields must hold text, which is the case only after a successful find.
        ' Otherwise no update runs.
        If (PickDeliveryTextBox.Text <> "" And PickPlantTextBox.Text <> "" And PickLocationTextBox.Text <> "") Then
            SqlConnection.Open()
            Try
                cmd.ExecuteNonQuery()
                MsgBox("Record Updated")
                DeliveriesOnRack()
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
            End Try
            SqlConnection.Close()
        Else
            MsgBox("Missing Information")
        End If
    End Sub

    ''' <summary>
    ''' Draws the rack label for the store panel on a single page, since HasMorePages is never set.
    ''' Texts are stacked top to bottom at fixed vertical positions in the graphics object's page
    ''' units: plant at 10, the fixed caption at 230, the delivery number at 410 and the location at
    ''' 660.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim DocFont As New Font("arial black", 90, FontStyle.Underline)
        Dim DeliveryFont As New Font("arial black", 75, FontStyle.Bold)
        Dim RackFont As New Font("arial black", 75, FontStyle.Bold)
        '-----PLANT-----
        e.Graphics.DrawString(PlantComboBox.Text, DocFont, Brushes.Black, 210, 10)
        '-----SAP Delivery-----
        e.Graphics.DrawString("SAP Delivery", DeliveryFont, Brushes.Black, 15, 230)
        '-----Delivery-----
        e.Graphics.DrawString(DeliveryTextBox.Text, RackFont, Brushes.Black, 15, 410)
        '-----LOCATION-----
        e.Graphics.DrawString(LocationComboBox.Text, DocFont, Brushes.Black, 70, 660)
    End Sub

    ''' <summary>
    ''' Show opens the preview dialog without waiting for it to close.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        PrintPreviewDialog1.Show()
    End Sub

    ''' <summary>
    ''' Fills DataGridView2 with records that have a PickDate, meaning picked-up deliveries, sorted
    ''' by plant. Both dates come first as the leading columns.
    ''' </summary>
    Sub PickedUpDeliveries()

        Dim FindConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        FindConnection.Open()


        Dim str As String
        str = "SELECT StoreDate as [Store Date], PickDate as [Pick-Up Date],Delivery,Plant,Location FROM TBL_Records WHERE PickDate IS NOT NULL ORDER BY Plant ASC"
        Dim ds As New DataSet
        Try
            Dim da As New SqlDataAdapter(str, FindConnection)
            da.Fill(ds, "TBL_Records")
            DataGridView2.DataSource = ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show("No Records Found")
        End Try
        FindConnection.Close()
    End Sub

    ''' <summary>
    ''' Fills DataGridView3 with every record regardless of pick state, sorted by plant. Unpicked
    ''' rows have a NULL pick-up date.
    ''' </summary>
    Sub AllDeliveries()

        Dim FindConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        FindConnection.Open()


        Dim str As String
        str = "SELECT StoreDate as [Store Date], Delivery,Plant,Location, PickDate as [Pick-Up Date] FROM TBL_Records ORDER BY Plant ASC"
        Dim ds As New DataSet
        Try
            Dim da As New SqlDataAdapter(str, FindConnection)
            da.Fill(ds, "TBL_Records")
            DataGridView3.DataSource = ds.Tables(0)

        Catch ex As Exception
            MessageBox.Show("No Records Found")

        End Try
        FindConnection.Close()
    End Sub

    ''' <summary>
    ''' Each of the three refresh buttons reloads only its own grid.
    ''' </summary>
    Private Sub UpdateDeliveriesRackButton_Click(sender As Object, e As EventArgs) Handles UpdateDeliveriesRackButton.Click
        DeliveriesOnRack()
    End Sub

    Private Sub UpdateDeliveriesPickedButton_Click(sender As Object, e As EventArgs) Handles UpdateDeliveriesPickedButton.Click
        PickedUpDeliveries()
    End Sub

    Private Sub DisplayAllButton_Click(sender As Object, e As EventArgs) Handles DisplayAllButton.Click
        AllDeliveries()
    End Sub

    ''' <summary>
    ''' Looks up a delivery for reprinting. Unlike the pick search it ignores PickDate, so a picked
    ''' delivery can be reprinted too.
    ''' </summary>
    Private Sub ReprintFindDeliveryButton_Click(sender As Object, e As EventArgs) Handles ReprintFindDeliveryButton.Click
        Cursor.Current = Cursors.WaitCursor

        Dim ReprintFindConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")

        Dim SqlString As String = String.Empty


        Dim cmd As SqlCommand, reader As SqlDataReader

        cmd = New SqlCommand(SqlString, ReprintFindConnection)

        SqlString = "SELECT * from TBL_Records WHERE Delivery = @Delivery"

        cmd.CommandText = SqlString
        cmd.Parameters.AddWithValue("@Delivery", ReprintFindDeliveryTextBox.Text)
        cmd.Connection = ReprintFindConnection

        ReprintFindConnection.Open()

        reader = cmd.ExecuteReader

        ' As in the pick search, the reprint fields are blanked and Print disabled first.
        ReprintDeliveryTextBox.Text = ""
        ReprintPlantTextBox.Text = ""
        ReprintLocationTextBox.Text = ""
        ReprintButton.Enabled = False
        ' No PickDate is read here, so the Catch is reached only if Delivery, Plant or Location
        ' fails to convert to text.
        While reader.Read()
            Try
                ReprintDeliveryTextBox.Text = reader("Delivery")
                ReprintPlantTextBox.Text = reader("Plant")
                ReprintLocationTextBox.Text = reader("Location")

            Catch ex As Exception
            End Try

        End While
        reader.Close()
        ReprintFindConnection.Close()
        Cursor.Current = Cursors.Default

        If ReprintDeliveryTextBox.Text = "" Then
            MsgBox("Delivery Not Found", MsgBoxStyle.Exclamation)
            ReprintDeliveryTextBox.Text = ""
            ReprintPlantTextBox.Text = ""
            ReprintLocationTextBox.Text = ""
            ReprintFindDeliveryTextBox.Text = ""
            ReprintFindDeliveryTextBox.Focus()
        Else
            ' Leaves the found values in the reprint fields, which PrintDocument2_PrintPage draws.
            ReprintFindDeliveryTextBox.Text = ""
            ReprintButton.Enabled = True
        End If
    End Sub

    Private Sub ReprintButton_Click(sender As Object, e As EventArgs) Handles ReprintButton.Click

        ' A print error is shown. The fields are cleared only when Print returns without an
        ' exception.
        Try
            PrintDocument2.Print()
            MsgBox("Delivery Reprint", MsgBoxStyle.Information)
            ReprintDeliveryTextBox.Text = ""
            ReprintPlantTextBox.Text = ""
            ReprintLocationTextBox.Text = ""
            ReprintFindDeliveryTextBox.Text = ""
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same layout as PrintDocument1_PrintPage but draws from the reprint fields, so both
    ''' labels come out identical for the same delivery.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        Dim DocFont As New Font("arial black", 90, FontStyle.Underline)
        Dim DeliveryFont As New Font("arial black", 75, FontStyle.Bold)
        Dim RackFont As New Font("arial black", 75, FontStyle.Bold)
        '-----PLANT-----
        e.Graphics.DrawString(ReprintPlantTextBox.Text, DocFont, Brushes.Black, 210, 10)
        '-----SAP Delivery-----
        e.Graphics.DrawString("SAP Delivery", DeliveryFont, Brushes.Black, 15, 230)
        '-----Delivery-----
        e.Graphics.DrawString(ReprintDeliveryTextBox.Text, RackFont, Brushes.Black, 15, 410)
        '-----LOCATION-----
        e.Graphics.DrawString(ReprintLocationTextBox.Text, DocFont, Brushes.Black, 70, 660)
    End Sub

    ''' <summary>
    ''' Looks up a delivery to move, and enables the new-location list and UpdateButton only when
    ''' the delivery exists and is not yet picked.
    ''' </summary>
    Private Sub UpdateFindDeliveryButton_Click(sender As Object, e As EventArgs) Handles UpdateFindDeliveryButton.Click
        Cursor.Current = Cursors.WaitCursor

        Dim UpdateFindConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")

        Dim UpdateSqlString As String = String.Empty


        Dim UpdCmd As SqlCommand, reader As SqlDataReader

        UpdCmd = New SqlCommand(UpdateSqlString, UpdateFindConnection)

        UpdateSqlString = "SELECT * from TBL_Records WHERE Delivery = @Delivery"

        UpdCmd.CommandText = UpdateSqlString
        UpdCmd.Parameters.AddWithValue("@Delivery", UpdateFindDeliveryTextBox.Text)
        UpdCmd.Connection = UpdateFindConnection

        UpdateFindConnection.Open()

        reader = UpdCmd.ExecuteReader

        ' As in the pick search, the update fields are blanked and the new-location list and
        ' UpdateButton disabled first.
        UpdateDeliveryTextBox.Text = ""
        UpdatePlantTextBox.Text = ""
        UpdateLocationTextBox.Text = ""
        UpdatePickDateTextBox.Text = ""
        UpdateButton.Enabled = False
        UpdateNewLocationComboBox.Enabled = False
        ' As in the pick search, an unpicked record's NULL PickDate makes the last assignment
        ' throw. The empty Catch then leaves UpdatePickDateTextBox blank, which the test below
        ' reads as "not picked". The current location stays in UpdateLocationTextBox for
        ' EnableOldLocation.
        While reader.Read()
            Try
                UpdateDeliveryTextBox.Text = reader("Delivery")
                UpdatePlantTextBox.Text = reader("Plant")
                UpdateLocationTextBox.Text = reader("Location")
                UpdatePickDateTextBox.Text = reader("PickDate")


            Catch ex As Exception
            End Try

        End While
        reader.Close()
        UpdateFindConnection.Close()
        Cursor.Current = Cursors.Default

        If UpdateDeliveryTextBox.Text = "" Then
            MsgBox("Delivery Not Found", MsgBoxStyle.Exclamation)
            UpdateDeliveryTextBox.Text = ""
            UpdatePlantTextBox.Text = ""
            UpdateLocationTextBox.Text = ""
            UpdateFindDeliveryTextBox.Text = ""
            UpdatePickDateTextBox.Text = ""
            UpdateFindDeliveryTextBox.Focus()
        ElseIf UpdatePickDateTextBox.Text <> "" Then
            MsgBox("Delivery Already Picked", MsgBoxStyle.Exclamation)
            UpdateDeliveryTextBox.Text = ""
            UpdatePlantTextBox.Text = ""
            UpdateLocationTextBox.Text = ""
            UpdateFindDeliveryTextBox.Text = ""
            UpdatePickDateTextBox.Text = ""
            UpdateFindDeliveryTextBox.Focus()
        Else
            UpdateFindDeliveryTextBox.Text = ""
            UpdateButton.Enabled = True
            UpdateNewLocationComboBox.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box runs the search through the button, then returns focus to
    ''' the box so the next number can be entered straight away.
    ''' </summary>
    Private Sub FindPickDeliveryTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FindPickDeliveryTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            FindPickButton.Focus()
            FindPickButton.PerformClick()
            FindPickDeliveryTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling, for the reprint search.
    ''' </summary>
    Private Sub ReprintFindDeliveryTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles ReprintFindDeliveryTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ReprintFindDeliveryButton.Focus()
            ReprintFindDeliveryButton.PerformClick()
            ReprintFindDeliveryTextBox.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling, for the update search.
    ''' </summary>
    Private Sub UpdateFindDeliveryTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles UpdateFindDeliveryTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            UpdateFindDeliveryButton.Focus()
            UpdateFindDeliveryButton.PerformClick()
            UpdateFindDeliveryTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Refills the new-location list with the available locations on each click, using the same
    ''' query as LocationComboBox_Click. Clearing first keeps repeated clicks from adding
    ''' duplicates.
    ''' </summary>
    Private Sub UpdateNewLocationComboBox_Click(sender As Object, e As EventArgs) Handles UpdateNewLocationComboBox.Click
        UpdateNewLocationComboBox.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        Dim LocationConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")

        Dim SqlString As String = String.Empty


        Dim cmd As SqlCommand, reader As SqlDataReader

        cmd = New SqlCommand(SqlString, LocationConnection)

        SqlString = "SELECT Location from TBL_Locations WHERE Available = 'YES'"

        cmd.CommandText = SqlString
        cmd.Connection = LocationConnection

        LocationConnection.Open()

        reader = cmd.ExecuteReader

        While reader.Read()
            UpdateNewLocationComboBox.Items.Add(reader("Location"))
        End While
        reader.Close()
        LocationConnection.Close()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        ' The old location is freed, the new one taken, then the record is moved. All three steps
        ' read the Update fields, so those fields are cleared afterwards. Each step catches its
        ' own errors, so a failure in one does not stop the next. Without a new location nothing
        ' is changed, and after the move UpdateButton and the list wait for the next find.
        If UpdateNewLocationComboBox.Text = "" Then
            MsgBox("Location is Required", MsgBoxStyle.Information)
            Exit Sub
        End If
        EnableOldLocation()
        DisableNewLocation()
        UpdateLocation()
        UpdateDeliveryTextBox.Text = ""
        UpdatePlantTextBox.Text = ""
        UpdateLocationTextBox.Text = ""
        UpdateNewLocationComboBox.Items.Clear()
        UpdateButton.Enabled = False
        UpdateNewLocationComboBox.Enabled = False
        UpdateFindDeliveryTextBox.Focus()

        ' The refresh shows the delivery at its new location in the on-rack and all-deliveries
        ' grids.
        DeliveriesOnRack()
        PickedUpDeliveries()
        AllDeliveries()
    End Sub

    ''' <summary>
    ''' Copies DataGridView1, the on-rack view, into the first sheet of a new Excel workbook, with
    ''' headers in row 1 and then one worksheet row per grid row.
    ''' </summary>
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Dim xlapp As New Microsoft.Office.Interop.Excel.Application
        Dim xlworkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        xlworkbook = xlapp.Workbooks.Add()
        xlWorksheet = xlworkbook.Sheets("sheet1")
        xlWorksheet.Name = "Deliveries on Racks"
        With xlWorksheet.Tab
            .Color = RGB(50, 205, 50)

        End With

        Dim col As Int16
        Dim rowcount As Int16
        Try
            Cursor.Current = Cursors.WaitCursor
            ' AllowUserToAddRows is False on all three grids, so RowCount holds only data rows and
            ' RowCount - 1 is the last index. An empty grid gives -1, and only the header row is
            ' written. More than 32,768 rows overflows the Int16, and the Catch ends the export
            ' with the error shown.
            rowcount = DataGridView1.RowCount - 1
            ' col is the last column index, so a grid with four columns gives col = 3 and the
            ' loops run from 0 to 3.
            col = DataGridView1.Columns.Count - 1
            With xlWorksheet
                'Column Headers
                For i As Int16 = 0 To col
                    ' Excel cells are 1-based, hence i + 1.
                    .Cells(1, i + 1).Value = DataGridView1.Columns(i).HeaderText
                Next

                'Rows and Cells
                For i As Int16 = 0 To rowcount

                    For j As Int16 = 0 To col

                        ' Grid row i goes to worksheet row i + 2, below the header row, so grid
                        ' row 0, column 0 lands in cell A2.
                        .Cells(i + 2, j + 1).value = DataGridView1.Rows(i).Cells(j).Value

                    Next j
                Next
            End With

            ' Excel is made visible before formatting, so the user sees the sheet while the
            ' remaining steps apply.
            xlapp.Visible = True

            'Set cell Size Automatically
            xlWorksheet.Columns.AutoFit()

            'Set Header Font and Bold
            ' Bolding covers A:N, fourteen columns, more than any of the three queries returns.
            ' Centering stops at row 10000, so later rows keep the default alignment.
            xlWorksheet.Range("A1:N1").Font.Bold = True

            'Center all cells
            xlWorksheet.Range("A1:N10000").HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
            xlWorksheet.Range("A1:N10000").VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter


            Cursor.Current = Cursors.Default

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same export for DataGridView2, the picked-up view, under its own sheet name. The
    ''' row and column mapping and the formatting match ExportButton_Click.
    ''' </summary>
    Private Sub ExportPickedButton_Click(sender As Object, e As EventArgs) Handles ExportPickedButton.Click
        Dim xlapp As New Microsoft.Office.Interop.Excel.Application
        Dim xlworkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        xlworkbook = xlapp.Workbooks.Add()
        xlWorksheet = xlworkbook.Sheets("sheet1")
        xlWorksheet.Name = "Deliveries Picked Up"
        With xlWorksheet.Tab
            .Color = RGB(50, 205, 50)

        End With

        Dim col As Int16
        Dim rowcount As Int16
        Try
            Cursor.Current = Cursors.WaitCursor
            rowcount = DataGridView2.RowCount - 1
            col = DataGridView2.Columns.Count - 1
            With xlWorksheet
                'Column Headers
                For i As Int16 = 0 To col
                    .Cells(1, i + 1).Value = DataGridView2.Columns(i).HeaderText
                Next

                'Rows and Cells
                For i As Int16 = 0 To rowcount

                    For j As Int16 = 0 To col

                        .Cells(i + 2, j + 1).value = DataGridView2.Rows(i).Cells(j).Value

                    Next j
                Next
            End With

            xlapp.Visible = True

            'Set cell Size Automatically
            xlWorksheet.Columns.AutoFit()

            'Set Header Font and Bold
            xlWorksheet.Range("A1:N1").Font.Bold = True

            'Center all cells
            xlWorksheet.Range("A1:N10000").HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
            xlWorksheet.Range("A1:N10000").VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter


            Cursor.Current = Cursors.Default

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same export for DataGridView3, the all-deliveries view.
    ''' </summary>
    Private Sub ExportAllButton_Click(sender As Object, e As EventArgs) Handles ExportAllButton.Click
        Dim xlapp As New Microsoft.Office.Interop.Excel.Application
        Dim xlworkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        xlworkbook = xlapp.Workbooks.Add()
        xlWorksheet = xlworkbook.Sheets("sheet1")
        xlWorksheet.Name = "All Deliveries"
        With xlWorksheet.Tab
            .Color = RGB(50, 205, 50)

        End With

        Dim col As Int16
        Dim rowcount As Int16
        Try
            Cursor.Current = Cursors.WaitCursor
            rowcount = DataGridView3.RowCount - 1
            col = DataGridView3.Columns.Count - 1
            With xlWorksheet
                'Column Headers
                For i As Int16 = 0 To col
                    .Cells(1, i + 1).Value = DataGridView3.Columns(i).HeaderText
                Next

                'Rows and Cells
                For i As Int16 = 0 To rowcount

                    For j As Int16 = 0 To col

                        .Cells(i + 2, j + 1).value = DataGridView3.Rows(i).Cells(j).Value

                    Next j
                Next
            End With

            xlapp.Visible = True

            'Set cell Size Automatically
            xlWorksheet.Columns.AutoFit()

            'Set Header Font and Bold
            xlWorksheet.Range("A1:N1").Font.Bold = True

            'Center all cells
            xlWorksheet.Range("A1:N10000").HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
            xlWorksheet.Range("A1:N10000").VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter


            Cursor.Current = Cursors.Default

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Marks the location chosen in UpdateNewLocationComboBox as unavailable, the move's
    ''' counterpart of DisableLocation.
    ''' </summary>
    Sub DisableNewLocation()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "UPDATE TBL_Locations set Available = 'NO' WHERE Location = @Location"
        cmd = New SqlCommand(SqlString, SqlConnection)
        cmd.Parameters.AddWithValue("@Location", UpdateNewLocationComboBox.Text)


        SqlConnection.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        SqlConnection.Close()
    End Sub

    ''' <summary>
    ''' Marks the delivery's previous location, still held in UpdateLocationTextBox from the search,
    ''' as available again.
    ''' </summary>
    Sub EnableOldLocation()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "UPDATE TBL_Locations set Available = 'YES' WHERE Location = @Location"
        cmd = New SqlCommand(SqlString, SqlConnection)
        cmd.Parameters.AddWithValue("@Location", UpdateLocationTextBox.Text)


        SqlConnection.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        SqlConnection.Close()
    End Sub

    ''' <summary>
    ''' Rewrites the Location of every TBL_Records row with this delivery number, leaving its store
    ''' and pick dates untouched.
    ''' </summary>
    Sub UpdateLocation()
        Dim SqlConnection As New SqlConnection("Data Source=" & My.Settings.DataSource & ";Initial Catalog=PKXDRacks;User Id=sa")
        Dim cmd As SqlCommand

        Dim SqlString As String = String.Empty
        SqlString = "UPDATE TBL_Records set Location = @Location WHERE Delivery = @Delivery"

        cmd = New SqlCommand(SqlString, SqlConnection)
        cmd.Parameters.AddWithValue("@Location", UpdateNewLocationComboBox.Text)
        cmd.Parameters.AddWithValue("@Delivery", UpdateDeliveryTextBox.Text)


        ' The guard tests the old location in UpdateLocationTextBox, not the new one.
        ' UpdateButton_Click has already required a new location before calling this.
        If (UpdateDeliveryTextBox.Text <> "" And UpdatePlantTextBox.Text <> "" And UpdateLocationTextBox.Text <> "") Then
            SqlConnection.Open()
            Try
                cmd.ExecuteNonQuery()
                MsgBox("Record Updated")
                DeliveriesOnRack()
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
            End Try
            SqlConnection.Close()
        Else
            MsgBox("Missing Information")
        End If
    End Sub

    ''' <summary>
    ''' Abandons a found delivery by disabling PickButton and clearing the pick panel, so nothing
    ''' can be picked until the next successful search.
    ''' </summary>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        PickButton.Enabled = False
        PickDeliveryTextBox.Text = ""
        PickPlantTextBox.Text = ""
        PickLocationTextBox.Text = ""
        PickDateLabel.Text = ""
        FindPickDeliveryTextBox.Focus()
    End Sub
End Class
