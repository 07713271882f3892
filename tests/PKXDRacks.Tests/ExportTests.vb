Imports System.IO

''' <summary>
''' Export Data, through the Excel stand-in, which writes each sheet it shows as "<sheet name>.csv".
''' </summary>
Public Class ExportTests

    <Fact>
    Public Sub ExportDataWritesTheGridsHeadersAndRowsToTheListsSheet()
        Catalog.Reset()
        Catalog.Store("D100", "FW61", "A-01")
        Catalog.Store("D300", "FV56", "A-03")
        ' File.Delete does nothing for a missing file, and deleting first keeps an earlier run's
        ' CSV from passing.
        File.Delete("Deliveries on Racks.csv")
        File.Delete("Deliveries Picked Up.csv")
        UiThread.Run(
            Sub()
                Using program As New FormDriver
                    program.Click("ExportButton")
                    program.Click("ExportPickedButton")
                End Using
            End Sub)

        ' These files are read after Run returns, when the form is closed.
        Assert.Equal({"Store Date,Delivery,Plant,Location", StoreDate & ",D300,FV56,A-03", StoreDate & ",D100,FW61,A-01"},
                     File.ReadAllLines("Deliveries on Racks.csv"))
        ' Only the header appears, as no delivery was stored with a pick date.
        Assert.Equal({"Store Date,Pick-Up Date,Delivery,Plant,Location"}, File.ReadAllLines("Deliveries Picked Up.csv"))
    End Sub
End Class
