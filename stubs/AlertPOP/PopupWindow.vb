' Stand-in for the outside CDI.AlertPOP popup component, which no registry serves. It holds only
' the members that CinchBack and CBAuto use: Show opens a small notice near the lower right of the
' screen without blocking, and closes it after WaitTime seconds. It disposes of the notice's window,
' which (unlike Close under Mono) also takes it away while a modal dialog of the program is open.
Public Class PopupWindow
    Inherits System.ComponentModel.Component

    Public Property BorderColor As Color = Color.Black
    Public Property CloseButton As Boolean
    Public Property ImageList As ImageList
    Public Property Message As String
    Public Property MsgBackColor1 As Color = Color.White
    Public Property MsgBackColor2 As Color = Color.White
    Public Property MsgCursor As Cursor = Cursors.Default
    Public Property MsgFont As Font = Control.DefaultFont
    Public Property MsgForeColor As Color = Color.Black
    Public Property MsgImage As Image
    Public Property MsgImageIndex As Integer = -1
    Public Property MsgKey As String
    Public Property TitleBackColor1 As Color = Color.White
    Public Property TitleBackColor2 As Color = Color.White
    Public Property TitleCursor As Cursor = Cursors.Default
    Public Property TitleFont As Font = Control.DefaultFont
    Public Property TitleForeColor As Color = Color.Black
    Public Property TitleImage As Image
    Public Property TitleKey As String
    Public Property TitleMessage As String
    Public Property TopMost As Boolean
    ''' <summary>Seconds before the notice closes itself; 0 keeps it open.</summary>
    Public Property WaitTime As Integer

    Public Sub Show()
        Dim frm As New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False,
            .StartPosition = FormStartPosition.Manual, .ClientSize = New Size(262, 112), .TopMost = TopMost,
            .BackColor = BorderColor, .Padding = New Padding(1), .Text = TitleMessage}
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        frm.Location = New Point(area.Right - frm.Width - 8, area.Bottom - frm.Height - 8)

        Dim body As Label = NoticeLabel(Message, MsgFont, MsgForeColor, MsgCursor, New Size(260, 86), MsgBackColor1, MsgBackColor2)
        body.Dock = DockStyle.Fill
        body.Image = MsgImage
        If body.Image Is Nothing AndAlso ImageList IsNot Nothing AndAlso MsgImageIndex >= 0 AndAlso MsgImageIndex < ImageList.Images.Count Then
            body.Image = ImageList.Images(MsgImageIndex)
        End If
        body.Padding = New Padding(44, 4, 4, 4)

        Dim title As Label = NoticeLabel(TitleMessage, TitleFont, TitleForeColor, TitleCursor, New Size(260, 24), TitleBackColor1, TitleBackColor2)
        title.Dock = DockStyle.Top
        title.Image = TitleImage
        title.Padding = New Padding(22, 0, 0, 0)
        If CloseButton Then
            Dim cmdClose As New Button With {.Text = "X", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}
            AddHandler cmdClose.Click, Sub() frm.Dispose()
            title.Controls.Add(cmdClose)
        End If

        frm.Controls.Add(body)
        frm.Controls.Add(title)
        If WaitTime > 0 Then
            Dim closeTimer As New Timer With {.Interval = WaitTime * 1000}
            AddHandler closeTimer.Tick, Sub()
                                            closeTimer.Dispose()
                                            frm.Dispose()
                                        End Sub
            closeTimer.Start()
        End If
        frm.Show()
    End Sub

    ''' <summary>A label on a vertical gradient from backColor1 to backColor2, its image at the left.</summary>
    Private Shared Function NoticeLabel(ByVal text As String, ByVal font As Font, ByVal foreColor As Color, ByVal cursor As Cursor, ByVal size As Size, ByVal backColor1 As Color, ByVal backColor2 As Color) As Label
        Dim background As New Bitmap(size.Width, size.Height)
        Using g As Graphics = Graphics.FromImage(background), brush As New Drawing2D.LinearGradientBrush(New Rectangle(Point.Empty, size), backColor1, backColor2, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(brush, 0, 0, size.Width, size.Height)
        End Using
        Return New Label With {.Text = text, .Font = font, .ForeColor = foreColor, .Cursor = cursor, .Size = size,
            .BackgroundImage = background, .BackgroundImageLayout = ImageLayout.Stretch,
            .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleLeft}
    End Function
End Class
