Imports CinchBack

''' <summary>The jobs of the Backup Centre, through its own forms as the program joins them.</summary>
Public Class CinchBackTests

    <Fact>
    Public Sub StartCreatesUserFolderAndShowsEvaluationNotice()
        Ui.Run(Sub()
                   If Directory.Exists(UserFolder) Then Directory.Delete(UserFolder, True)
                   Dim notice As Form = Nothing
                   Dim main As frmMain = StartMain(Sub(f) notice = f)
                   Assert.IsType(Of frmDemo)(notice)
                   Assert.True(Directory.Exists(UserFolder))
                   Assert.EndsWith(" - Evaluation Version", main.Text)
               End Sub)
    End Sub

End Class
