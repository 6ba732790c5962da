''' <summary>
''' Dialog whose Yes and No buttons set the shared varsCO2App.CorrectFormat flag to True or False
''' and then close the form; closing it any other way leaves the flag unchanged.
''' </summary>
Public NotInheritable Class frmYesNo
    Private Sub frmYesNo_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    End Sub

    Private Sub frmYesNo_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub butYes_Click(sender As Object, e As EventArgs) Handles butYes.Click
        varsCO2App.CorrectFormat = True
        Me.Close()
    End Sub

    Private Sub butNo_Click(sender As Object, e As EventArgs) Handles butNo.Click
        varsCO2App.CorrectFormat = False
        Me.Close()
    End Sub
End Class
