Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' At start: the splash, then the database connection, made on selmevo.mdb in the folder
        ''' GetDBPath names, before the main window opens.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Logo.ShowDialog()
            Access.Connection = New Almenex.Connection(GetDBPath() & "\selmevo.mdb")
        End Sub
    End Class
End Namespace
