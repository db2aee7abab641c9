Imports System.Configuration
Imports LORVAVEX.PROCNASA.DataAccess

Module Program

    ''' <summary>
    ''' Opens the wizard on the database of the "eBOOK" connection string in App.config; the argument,
    ''' when there is one, is the Id of the configuration to edit.
    ''' </summary>
    Sub Main(args As String())
        SqlHelper.ConnectionString = ConfigurationManager.ConnectionStrings("eBOOK").ConnectionString
        Using xForm As New xEBD620010
            If args.Length > 0 Then xForm.ScheduleId = CInt(args(0))
            xForm.ShowDialog()
        End Using
    End Sub

End Module
