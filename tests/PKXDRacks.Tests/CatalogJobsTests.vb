''' <summary>
''' Start, pick, move and the lists, against the SQL Server stand-in.
''' </summary>
Public Class CatalogJobsTests

    ''' <summary>
    ''' Catalog.Store marks the location of a delivery without a pick date as taken, so after these
    ''' two calls D100 holds A-01 and D200, being picked, leaves A-02 free.
    ''' </summary>
    <Fact>
    Public Sub StartShowsWhatTheCatalogHoldsInTheThreeLists()
        Catalog.Reset()
        Catalog.Store("D100", "FW61", "A-01")
        Catalog.Store("D200", "FV56", "A-02", "12/02/2026 09:30:00 AM")
        UiThread.Run(
            Sub()
                ' MainForm has the program's own application object run OnCreateMainForm, so this
                ' checks the form that start-up builds rather than a bare Form1.
                Using program As New FormDriver(FormDriver.MainForm())
                    Assert.Equal(" PKXD Material", program.Form.Text)
                    ' Rows joins each row's cells with "|": the rack list has store date,
                    ' delivery, plant and location, and the picked list puts the pick date second.
                    Assert.Equal({StoreDate & "|D100|FW61|A-01"}, program.Rows("DataGridView1"))
                    Assert.Equal({StoreDate & "|12/02/2026 09:30:00 AM|D200|FV56|A-02"}, program.Rows("DataGridView2"))
                    ' The full list ends each row with the pick date; D100 has none, and
                    ' Convert.ToString turns its DBNull into "", hence the trailing "|".
                    Assert.Equal({StoreDate & "|D200|FV56|A-02|12/02/2026 09:30:00 AM", StoreDate & "|D100|FW61|A-01|"},
                                 program.Rows("DataGridView3"))
                    ' The answerer timer records any message box that opens, so an empty list
                    ' means loading showed none.
                    Assert.Empty(program.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PickFreesTheLocationAndMovesTheDeliveryToThePickedList()
        Catalog.Reset()
        Catalog.Store("D100", "FW61", "A-01")
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    ' PressEnter calls the box's protected OnKeyDown with Keys.Enter through
                    ' reflection, then pumps messages, as a key press would.
                    program.Type("FindPickDeliveryTextBox", "D100")
                    program.PressEnter("FindPickDeliveryTextBox")
                    Assert.Equal("FW61", program.Text("PickPlantTextBox"))
                    Assert.Equal("A-01", program.Text("PickLocationTextBox"))

                    program.Click("PickButton")

                    ' The pick's message box is closed by the 50 ms timer, which keeps its text.
                    Assert.Equal({"Record Updated"}, program.Messages)
                    Assert.Equal("YES", Catalog.Scalar("SELECT Available FROM TBL_Locations WHERE Location = @p0", "A-01"))
                    Dim pickDate = CStr(Catalog.Scalar("SELECT PickDate FROM TBL_Records WHERE Delivery = @p0", "D100"))
                    ' Only the date part is compared with the clock, so the test does not depend
                    ' on the time of day of the pick.
                    Assert.StartsWith(DateTime.Now.ToString("MM/dd/yyyy"), pickDate)
                    Assert.Empty(program.Rows("DataGridView1"))
                    Assert.Equal({StoreDate & "|" & pickDate & "|D100|FW61|A-01"}, program.Rows("DataGridView2"))
                    ' Both texts are joined, so this holds only when both are empty.
                    Assert.Equal("", program.Text("PickDeliveryTextBox") & program.Text("PickLocationTextBox"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PickRefusesUnknownAndPickedDeliveriesAndCancelClearsThePanel()
        Catalog.Reset()
        Catalog.Store("D100", "FW61", "A-01")
        Catalog.Store("D200", "FV56", "A-02", "12/02/2026 09:30:00 AM")
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    ' The button is found once and its Enabled state is checked after each step.
                    Dim pick = program.Find(Of Button)("PickButton")
                    program.Type("FindPickDeliveryTextBox", "D100")
                    ' Finding D100 first fills the panel, so the next lines show that an unknown
                    ' delivery clears it again.
                    program.Click("FindPickButton")
                    program.Type("FindPickDeliveryTextBox", "D999")
                    program.Click("FindPickButton")
                    Assert.Equal({"Delivery Not Found"}, program.Messages)
                    Assert.Equal("", program.Text("PickDeliveryTextBox") & program.Text("PickPlantTextBox") & program.Text("PickLocationTextBox"))
                    Assert.False(pick.Enabled)
                    program.Type("FindPickDeliveryTextBox", "D200")
                    program.Click("FindPickButton")
                    ' Messages accumulates over the whole test, so each new refusal is appended to
                    ' the earlier ones, in order.
                    Assert.Equal({"Delivery Not Found", "Delivery was Already Picked"}, program.Messages)
                    Assert.Equal("", program.Text("PickDeliveryTextBox"))
                    Assert.False(pick.Enabled)

                    program.Type("FindPickDeliveryTextBox", "D100")
                    program.Click("FindPickButton")
                    Assert.True(pick.Enabled)
                    program.Click("CancelButton")

                    Assert.False(pick.Enabled)
                    Assert.Equal("", program.Text("PickDeliveryTextBox") & program.Text("PickPlantTextBox") & program.Text("PickLocationTextBox"))
                    ' A-01 still being taken shows that Cancel only clears the panel and frees no
                    ' location.
                    Assert.Equal("NO", Catalog.Scalar("SELECT Available FROM TBL_Locations WHERE Location = @p0", "A-01"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub MoveFreesTheOldLocationTakesTheNewOneAndMovesTheRecord()
        Catalog.Reset()
        Catalog.Store("D100", "FW61", "A-01")
        Catalog.Store("D300", "FW62", "A-03")
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    program.Type("UpdateFindDeliveryTextBox", "D100")
                    program.PressEnter("UpdateFindDeliveryTextBox")
                    Assert.Equal("FW61", program.Text("UpdatePlantTextBox"))
                    Assert.Equal("A-01", program.Text("UpdateLocationTextBox"))

                    ' OpenList raises the list's OnClick, then reads its items: A-01 and A-03 are
                    ' missing because the two stored deliveries hold them.
                    Assert.Equal({"A-02", "A-04", "B-01", "B-02", "B-03", "B-04"}, program.OpenList("UpdateNewLocationComboBox"))
                    program.Choose("UpdateNewLocationComboBox", "B-02")
                    program.Click("UpdateButton")

                    Assert.Equal({"Record Updated"}, program.Messages)
                    Assert.Equal("YES", Catalog.Scalar("SELECT Available FROM TBL_Locations WHERE Location = @p0", "A-01"))
                    Assert.Equal("NO", Catalog.Scalar("SELECT Available FROM TBL_Locations WHERE Location = @p0", "B-02"))
                    Assert.Equal("B-02", Catalog.Scalar("SELECT Location FROM TBL_Records WHERE Delivery = @p0", "D100"))
                    ' Contains is used because D300 is on the rack list too.
                    Assert.Contains(StoreDate & "|D100|FW61|B-02", program.Rows("DataGridView1"))
                    Assert.False(program.Find(Of Button)("UpdateButton").Enabled)
                    Assert.False(program.Find(Of ComboBox)("UpdateNewLocationComboBox").Enabled)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub MoveRefusesNoNewLocationAndUnknownAndPickedDeliveries()
        Catalog.Reset()
        Catalog.Store("D100", "FW61", "A-01")
        Catalog.Store("D200", "FV56", "A-02", "12/02/2026 09:30:00 AM")
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    program.Type("UpdateFindDeliveryTextBox", "D100")
                    program.Click("UpdateFindDeliveryButton")
                    ' No new location has been chosen yet, which gives the first of the three
                    ' messages below.
                    program.Click("UpdateButton")
                    program.Type("UpdateFindDeliveryTextBox", "D999")
                    program.Click("UpdateFindDeliveryButton")
                    Assert.Equal("", program.Text("UpdateDeliveryTextBox") & program.Text("UpdateLocationTextBox"))
                    program.Type("UpdateFindDeliveryTextBox", "D200")
                    program.Click("UpdateFindDeliveryButton")

                    Assert.Equal({"Location is Required", "Delivery Not Found", "Delivery Already Picked"}, program.Messages)
                    Assert.Equal("", program.Text("UpdateDeliveryTextBox") & program.Text("UpdateLocationTextBox"))
                    Assert.False(program.Find(Of Button)("UpdateButton").Enabled)
                    Assert.False(program.Find(Of ComboBox)("UpdateNewLocationComboBox").Enabled)
                    ' D100 still at A-01, with A-01 still taken, shows that none of the refused
                    ' steps changed the database.
                    Assert.Equal("A-01", Catalog.Scalar("SELECT Location FROM TBL_Records WHERE Delivery = @p0", "D100"))
                    Assert.Equal("NO", Catalog.Scalar("SELECT Available FROM TBL_Locations WHERE Location = @p0", "A-01"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub EachUpdateListButtonShowsRowsThatAnotherConnectionAdded()
        Catalog.Reset()
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    ' The rows are added after the form has loaded its lists, so the grids stay
                    ' empty until a button reloads them.
                    Catalog.Store("D100", "FW61", "A-01")
                    Catalog.Store("D200", "FV56", "A-02", "12/02/2026 09:30:00 AM")
                    Assert.Empty(program.Rows("DataGridView1"))

                    program.Click("UpdateDeliveriesRackButton")
                    Assert.Equal({StoreDate & "|D100|FW61|A-01"}, program.Rows("DataGridView1"))
                    ' Each button reloads only its own grid, so the picked list stays empty here.
                    Assert.Empty(program.Rows("DataGridView2"))

                    program.Click("UpdateDeliveriesPickedButton")
                    Assert.Equal({StoreDate & "|12/02/2026 09:30:00 AM|D200|FV56|A-02"}, program.Rows("DataGridView2"))
                    Assert.Empty(program.Rows("DataGridView3"))

                    program.Click("DisplayAllButton")
                    Assert.Equal(2, program.Rows("DataGridView3").Length)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateListGivesBackTheConnectionItOpens()
        Catalog.Reset()
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    ' OpenConnections counts established client sockets whose remote port is 1433,
                    ' pooled ones included. Each button is clicked twice: a connection left open
                    ' by the first click would force a new one for the second, raising the count
                    ' above this snapshot.
                    Dim open = Catalog.OpenConnections()
                    For Each button In {"UpdateDeliveriesRackButton", "UpdateDeliveriesPickedButton", "DisplayAllButton"}
                        program.Click(button)
                        program.Click(button)
                    Next
                    Assert.InRange(Catalog.OpenConnections(), 0, open)
                End Using
            End Sub)
    End Sub
End Class
