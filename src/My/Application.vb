Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Starts the program with StockTakeImportForm as its main window.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.H0791QF.StockTakeImportForm
        End Sub
    End Class
End Namespace
