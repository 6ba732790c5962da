''' <summary>
''' GPS Setup: holds the serial link that GPS logging uses.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public comm As New CommManager

    Public Sub New()
        Text = "GPS Setup"
    End Sub
End Class
