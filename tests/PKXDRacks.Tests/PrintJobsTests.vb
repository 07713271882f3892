''' <summary>
''' Store and reprint, whose labels the PDF printer prints.
''' </summary>
Public Class PrintJobsTests

    <Fact>
    Public Sub AssignLocationTakesTheLocationPrintsTheLabelAndStoresTheDelivery()
        ' Each test resets the catalog before driving the form, so the counts and availability
        ' checks below start from the state Reset sets up.
        Catalog.Reset()
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    program.Type("DeliveryTextBox", "D300")
                    program.Choose("PlantComboBox", "FW62")
                    ' A-03 must be offered before assigning; the later DoesNotContain check shows
                    ' that assigning removes it from the list, matching its Available value
                    ' becoming NO.
                    Assert.Contains("A-03", program.OpenList("LocationComboBox"))
                    program.Choose("LocationComboBox", "A-03")

                    ' The label text is captured from the click that prints it, so it can be
                    ' checked line by line below.
                    Dim label = Labels.PrintedBy(Sub() program.Click("AssignButton"))

                    Assert.Equal({"Record Saved"}, program.Messages)
                    Dim storeDate = CStr(Catalog.Scalar("SELECT StoreDate FROM TBL_Records WHERE Delivery = @p0 AND Plant = @p1 AND Location = @p2", "D300", "FW62", "A-03"))
                    ' Only the first 19 characters are parsed, as month-first 24-hour time, so any
                    ' suffix past them, such as an AM/PM marker, is ignored.
                    Dim stored = DateTime.ParseExact(storeDate.Substring(0, 19), "MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                    ' The two-minute window allows for time between the save and this check, and
                    ' rejects a stored time later than now.
                    Assert.InRange(stored, DateTime.Now.AddMinutes(-2), DateTime.Now)
                    Assert.Equal("NO", Catalog.Scalar("SELECT Available FROM TBL_Locations WHERE Location = @p0", "A-03"))
                    ' Grid rows are compared as pipe-joined cells, with the stored date text
                    ' first.
                    Assert.Equal({storeDate & "|D300|FW62|A-03"}, program.Rows("DataGridView1"))
                    ' Joining the three texts checks in one assert that all of them were cleared.
                    Assert.Equal("", program.Text("DeliveryTextBox") & program.Text("PlantComboBox") & program.Text("LocationComboBox"))
                    Assert.DoesNotContain("A-03", program.OpenList("LocationComboBox"))
                    For Each line In {"FW62", "SAP Delivery", "D300", "A-03"}
                        Assert.Contains(line, label)
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AssignLocationNamesTheFirstMissingFieldAndStoresNothing()
        Catalog.Reset()
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    ' Each click comes with one more field filled, so the three messages show
                    ' validation reports only the first missing field, in delivery, plant,
                    ' location order.
                    program.Click("AssignButton")
                    program.Type("DeliveryTextBox", "D300")
                    program.Click("AssignButton")
                    program.Choose("PlantComboBox", "FW62")
                    program.Click("AssignButton")

                    Assert.Equal({"Delivery is Required", "Plant is Required", "Location is Required"}, program.Messages)
                    ' No saved record and no taken location show that failed validation writes
                    ' nothing.
                    Assert.Equal(0, Catalog.Scalar("SELECT COUNT(*) FROM TBL_Records"))
                    Assert.Equal(0, Catalog.Scalar("SELECT COUNT(*) FROM TBL_Locations WHERE Available = 'NO'"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ReprintFindsAStoredDeliveryAndPrintsItsLabel()
        Catalog.Reset()
        ' The delivery is stored directly so that reprint has something to find.
        Catalog.Store("D200", "FV56", "A-02", "12/02/2026 09:30:00 AM")
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    program.Type("ReprintFindDeliveryTextBox", "D200")
                    program.Click("ReprintFindDeliveryButton")
                    program.Type("ReprintFindDeliveryTextBox", "D999")
                    program.Click("ReprintFindDeliveryButton")
                    ' The successful D200 lookup adds no message; the D999 miss does, and it
                    ' leaves the fields empty with reprint disabled.
                    Assert.Equal({"Delivery Not Found"}, program.Messages)
                    Assert.Equal("", program.Text("ReprintDeliveryTextBox") & program.Text("ReprintPlantTextBox"))
                    Assert.False(program.Find(Of Button)("ReprintButton").Enabled)

                    program.Type("ReprintFindDeliveryTextBox", "D200")
                    ' Enter in the find box runs the same lookup as the button, as the plant check
                    ' shows.
                    program.PressEnter("ReprintFindDeliveryTextBox")
                    Assert.Equal("FV56", program.Text("ReprintPlantTextBox"))
                    Dim label = Labels.PrintedBy(Sub() program.Click("ReprintButton"))

                    ' Messages build up over the whole test, so the earlier miss is still listed.
                    Assert.Equal({"Delivery Not Found", "Delivery Reprint"}, program.Messages)
                    For Each line In {"FV56", "SAP Delivery", "D200", "A-02"}
                        Assert.Contains(line, label)
                    Next
                    Assert.Equal("", program.Text("ReprintDeliveryTextBox") & program.Text("ReprintLocationTextBox"))
                End Using
            End Sub)
    End Sub
End Class
