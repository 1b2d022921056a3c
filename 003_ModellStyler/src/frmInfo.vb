''' <summary>
''' Info-Dialog: Programmname und Version.
''' </summary>
Public Class frmInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblInfo As New Label
    Friend WithEvents btnOK As New Button

    Public Sub New()
        Me.Text = "Info"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(260, 100)
        lblInfo.Location = New Point(12, 12)
        lblInfo.Size = New Size(236, 40)
        ' The second line shows the version from My.Application.Info; the info test reads this
        ' text back from the open dialog.
        lblInfo.Text = "Modell Styler" & vbCrLf & My.Application.Info.Version.ToString
        btnOK.Text = "OK"
        btnOK.Location = New Point(173, 65)
        ' DialogResult lets the button close a modal ShowDialog without a Click handler, and
        ' AcceptButton lets Enter do the same.
        btnOK.DialogResult = DialogResult.OK
        Me.AcceptButton = btnOK
        Me.Controls.Add(lblInfo)
        Me.Controls.Add(btnOK)
    End Sub
End Class
