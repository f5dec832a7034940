''' <summary>
''' Splash form whose load handler runs no code at all.
''' </summary>
Public NotInheritable Class frmSplash

#Region "Private Methods"

        Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        End Sub

#End Region

End Class
