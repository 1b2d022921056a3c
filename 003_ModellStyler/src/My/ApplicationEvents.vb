Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Die Oberflächensprache folgt My.Settings.Language ("de" oder "en"), so dass Fenster und Meldungen in dieser Sprache kommen.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            My.Application.ChangeUICulture(My.Settings.Language)
        End Sub

    End Class

End Namespace
