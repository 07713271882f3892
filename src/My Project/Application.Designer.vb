Namespace My

    ' The compiler's WindowsForms My template supplies Main, which runs this application with Form1
    ' as its main form.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PKXDRacks.Form1
        End Sub
    End Class

End Namespace
