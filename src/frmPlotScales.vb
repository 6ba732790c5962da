''' <summary>
''' Axis ranges of the plot window that opened it (its Owner): shows the current ones and, on OK,
''' sets the new ones on that window's graph.
''' </summary>
Public Class frmPlotScales
    Inherits System.Windows.Forms.Form

    Friend txtXMin As New TextBox With {.Location = New Point(80, 12), .Width = 80}
    Friend txtXMax As New TextBox With {.Location = New Point(170, 12), .Width = 80}
    Friend txtYMin As New TextBox With {.Location = New Point(80, 40), .Width = 80}
    Friend txtYMax As New TextBox With {.Location = New Point(170, 40), .Width = 80}
    Friend WithEvents butOK As New Button With {.Location = New Point(94, 72), .Text = "OK"}
    Friend WithEvents butCancel As New Button With {.Location = New Point(175, 72), .Text = "Cancel"}

    Public Sub New()
        Text = "Plot Scales"
        ClientSize = New Size(262, 106)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        AcceptButton = butOK
        CancelButton = butCancel
        Controls.AddRange(New Control() {New Label With {.Text = "X min, max", .Location = New Point(8, 15), .AutoSize = True}, _
            New Label With {.Text = "Y min, max", .Location = New Point(8, 43), .AutoSize = True}, _
            txtXMin, txtXMax, txtYMin, txtYMax, butOK, butCancel})
    End Sub

    Private Sub frmPlotScales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reads the first X and Y axes of the owner's graph, so the form must be shown with a
        ' frmPlots as its Owner; otherwise the cast or the graph access fails before any box is
        ' filled.
        With CType(Owner, frmPlots).ScatterGraph1
            txtXMin.Text = CStr(.XAxes(0).Range.Minimum)
            txtXMax.Text = CStr(.XAxes(0).Range.Maximum)
            txtYMin.Text = CStr(.YAxes(0).Range.Minimum)
            txtYMax.Text = CStr(.YAxes(0).Range.Maximum)
        End With
    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        With CType(Owner, frmPlots).ScatterGraph1
            ' Val reads the leading number of each box and gives 0 for text that has none, so an
            ' empty X min box sets the X range from 0 up to the X max value.
            .XAxes(0).Range = New NationalInstruments.UI.Range(Val(txtXMin.Text), Val(txtXMax.Text))
            .YAxes(0).Range = New NationalInstruments.UI.Range(Val(txtYMin.Text), Val(txtYMax.Text))
        End With
        ' The dialog closes only after both ranges are set, and only the first X and Y axes are
        ' changed.
        Close()
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        ' Cancel leaves the graph's ranges as they were, since only OK writes values back.
        Close()
    End Sub
End Class
