''' <summary>
''' Help > About CO2calc. ZipKML copies Picture1 and PictureBox1 into the KMZ.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents Picture1 As New PictureBox With {.Location = New Point(12, 12), .Size = New Size(48, 48), .Image = My.Resources.CO2Calc}
    ''' <summary>
    ''' The 48 by 48 resource is converted with ToBitmap, so it is an icon rather than an image; it
    ''' sits 54 pixels below Picture1, at the same size.
    ''' </summary>
    Friend WithEvents PictureBox1 As New PictureBox With {.Location = New Point(12, 66), .Size = New Size(48, 48), .Image = My.Resources.CO2Calc48x48.ToBitmap()}
    Friend WithEvents lblTitle As New Label With {.Location = New Point(72, 24), .AutoSize = True}
    Friend WithEvents butOK As New Button With {.Location = New Point(172, 96), .Text = "OK"}

    Public Sub New()
        Text = "About CO2calc"
        ClientSize = New Size(260, 130)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        AcceptButton = butOK
        lblTitle.Text = "CO2calc " & My.Application.Info.Version.ToString(3) & vbCrLf & "Seawater carbonate system"
        Controls.AddRange(New Control() {Picture1, PictureBox1, lblTitle, butOK})
    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        Close()
    End Sub
End Class
