Imports System.Reflection

''' <summary>
''' Answers the modal windows that a call opens under Mono, from a timer that ticks inside their
''' message loops: message boxes are closed and their text kept, file dialogs get the next path
''' (Nothing cancels them), and any other dialog is handed to OnDialog.
''' </summary>
Friend Class Modal
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Paths As Queue(Of String)
    Private ReadOnly OnDialog As Action(Of Form)

    Public Sub New(Optional paths As String() = Nothing, Optional onDialog As Action(Of Form) = Nothing)
        Me.Paths = New Queue(Of String)(If(paths, New String() {}))
        Me.OnDialog = onDialog
    End Sub

    Public Function Run(action As Action) As Modal
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, AddressOf Answer
            t.Start()
            action()
        End Using
        Return Me
    End Function

    Private Sub Answer(sender As Object, e As EventArgs)
        Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                f.Close()
                Return
            ElseIf f.GetType().Name = "DialogForm" Then
                Dim path = Paths.Dequeue()
                If path IsNot Nothing Then
                    Dim owner = CType(f.GetType().GetField("owner", Hidden).GetValue(f), FileDialog)
                    owner.FileName = path
                    ' As Mono's OK button does, so that closing the dialog does not cancel it
                    GetType(FileDialog).GetField("disable_form_closed_event", Hidden).SetValue(owner, True)
                    f.DialogResult = DialogResult.OK
                Else
                    f.Close()
                End If
                Return
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                OnDialog(f)
                Return
            End If
        Next
    End Sub
End Class
