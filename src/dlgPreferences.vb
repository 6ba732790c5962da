Public Class dlgPreferences
    ''' <summary>
    ''' Setting SelectedIndex in Load raises every SelectedIndexChanged handler. While this is True
    ''' the handlers exit, so loading neither rewrites the main-window labels nor runs the
    ''' combination checks.
    ''' </summary>
    Dim Initialize As Boolean = True
    ''' <summary>
    ''' The choices as they stood when the dialog opened. The handlers apply each change at once,
    ''' so Cancel puts these back.
    ''' </summary>
    Dim Earlier() As Short
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'get user selections
        varsCO2App.pHScale = pHcombo.SelectedIndex + 1
        ' The stored choices are 1-based and the combo indexes are 0-based. For example,
        ' SelectedIndex 0 is stored as 1, and Load subtracts 1 again.
        varsCO2App.WhichKs = Kcombo.SelectedIndex + 1
        varsCO2App.WhoseKSO4 = KHSO4combo.SelectedIndex + 1
        varsCO2App.whichB = BoronCombo.SelectedIndex + 1
        varsCO2App.WhoseFlux = Fluxcombo.SelectedIndex + 1
        varsCO2App.WhichWSUnits = WSUnitscombo.SelectedIndex + 1
        ' save the settings
        SaveSetting("MyApp", "Preferences", "WhichKs", CStr(varsCO2App.WhichKs))
        SaveSetting("MyApp", "Preferences", "WhichKSO4", CStr(varsCO2App.WhoseKSO4))
        SaveSetting("MyApp", "Preferences", "pHScale", CStr(varsCO2App.pHScale))
        ' The key is written as "WhickB". Whatever reads this setting must use the same string.
        SaveSetting("MyApp", "Preferences", "WhickB", CStr(varsCO2App.whichB))
        SaveSetting("MyApp", "Preferences", "WhoseFlux", CStr(varsCO2App.WhoseFlux))
        SaveSetting("MyApp", "Preferences", "WhichWSUnits", CStr(varsCO2App.WhichWSUnits))
        ' The handlers have already applied each change to varsCO2App and the main window. These
        ' lines copy the same values again and persist them.
        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        'put the old settings back on CO2calcMain and ensure they are saved
        varsCO2App.WhichKs = Earlier(0) : varsCO2App.WhoseKSO4 = Earlier(1) : varsCO2App.pHScale = Earlier(2)
        varsCO2App.whichB = Earlier(3) : varsCO2App.WhoseFlux = Earlier(4) : varsCO2App.WhichWSUnits = Earlier(5)
        CO2calcMain.Initiate()
        SaveSetting("MyApp", "Preferences", "WhichKs", CStr(varsCO2App.WhichKs))
        SaveSetting("MyApp", "Preferences", "WhichKSO4", CStr(varsCO2App.WhoseKSO4))
        SaveSetting("MyApp", "Preferences", "pHScale", CStr(varsCO2App.pHScale))
        SaveSetting("MyApp", "Preferences", "WhickB", CStr(varsCO2App.whichB))
        SaveSetting("MyApp", "Preferences", "WhoseFlux", CStr(varsCO2App.WhoseFlux))
        SaveSetting("MyApp", "Preferences", "WhichWSUnits", CStr(varsCO2App.WhichWSUnits))

        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgPreferences_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        ' The option arrays are read from index 1. Each loop bound fixes how many choices its
        ' combo offers.
        For i = 1 To 4
            pHcombo.Items.Add(varsCO2App.kpHOpt(i))
        Next i
        For i = 1 To 14
            Kcombo.Items.Add(varsCO2App.kOpt(i))
        Next i

        For i = 1 To 2
            KHSO4combo.Items.Add(varsCO2App.khso4opt(i))
        Next i
        For i = 1 To 2
            BoronCombo.Items.Add(varsCO2App.kBopt(i))
        Next i
        For i = 1 To 3
            Fluxcombo.Items.Add(varsCO2App.kFlux(i))
        Next i
        For i = 1 To 2
            WSUnitscombo.Items.Add(varsCO2App.kWSUnits(i))
        Next i

        'put current settings as current selections
        Earlier = New Short() {varsCO2App.WhichKs, varsCO2App.WhoseKSO4, varsCO2App.pHScale, varsCO2App.whichB, varsCO2App.WhoseFlux, varsCO2App.WhichWSUnits}
        Kcombo.SelectedIndex = varsCO2App.WhichKs - 1
        ' Each stored value must lie between 1 and the item count of its combo. Otherwise the
        ' SelectedIndex assignment throws.
        KHSO4combo.SelectedIndex = varsCO2App.WhoseKSO4 - 1
        pHcombo.SelectedIndex = varsCO2App.pHScale - 1
        BoronCombo.SelectedIndex = varsCO2App.whichB - 1
        Fluxcombo.SelectedIndex = varsCO2App.WhoseFlux - 1
        WSUnitscombo.SelectedIndex = varsCO2App.WhichWSUnits - 1
        Initialize = False    'have to be down here after Kcombo is showing default selection

    End Sub

    Private Sub Kcombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kcombo.SelectedIndexChanged
        Dim iK As Short
        If Initialize = True Then Exit Sub
        iK = Kcombo.SelectedIndex + 1 'get current mySelection

        ' Constant set 14 cannot be combined with pH scale 4. Setting SelectedIndex back to the
        ' stored WhichKs runs this handler again, and that earlier value passes the check, so the
        ' label and WhichKs are simply rewritten to what they were.
        If iK = 14 And varsCO2App.pHScale = 4 Then
            'this combination is not possible
            ' reset to last valid selection
            ' which is still that stored in module's varsCO2App.WhichKs
            ' need to adjust here for 0 base Combo box
            Kcombo.SelectedIndex = varsCO2App.WhichKs - 1
            MsgBox("Not available for selected pHScale" + vbCrLf + "Select different pHScale...", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Not valid selection")
        Else
            'update label text on CO2calcMain
            CO2calcMain.lblConstants.Text = Kcombo.SelectedItem.ToString()

            ' set the module's varsCO2App.WhichKs to current selection
            varsCO2App.WhichKs = Kcombo.SelectedIndex + 1
        End If

    End Sub


    Private Sub KHSO4combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KHSO4combo.SelectedIndexChanged
        If Initialize = True Then Exit Sub
        CO2calcMain.lblKHSO4.Text = KHSO4combo.SelectedItem.ToString()
        varsCO2App.WhoseKSO4 = KHSO4combo.SelectedIndex + 1
    End Sub

    Private Sub pHcombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pHcombo.SelectedIndexChanged
        Dim ipH As Short
        If Initialize = True Then Exit Sub
        ipH = pHcombo.SelectedIndex + 1 'get current mySelection

        ' This mirrors the check in the constant-set handler from the other side. Either order of
        ' selection leaves WhichKs 14 and pHScale 4 never stored together.
        If ipH = 4 And varsCO2App.WhichKs = 14 Then
            'this combination is not possible
            ' reset to previous valid selection
            pHcombo.SelectedIndex = varsCO2App.pHScale - 1
            MsgBox("Not available for selected K1/K2" + vbCrLf + "Select different K1/K2...", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Not valid selection")
        Else
            'update label text on CO2calcMain 
            CO2calcMain.lblpHScale.Text = pHcombo.SelectedItem.ToString()
            ' set the module's varsCO2App.pHScale to current selection
            varsCO2App.pHScale = pHcombo.SelectedIndex + 1
        End If
    End Sub

    Private Sub Fluxcombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fluxcombo.SelectedIndexChanged
        If Initialize = True Then Exit Sub
        'update label text on CO2calcMain
        CO2calcMain.lblFlux.Text = Fluxcombo.SelectedItem.ToString()

        ' set the module's varsCO2App.WhoseFlux to current selection
        varsCO2App.WhoseFlux = Fluxcombo.SelectedIndex + 1

    End Sub

    Private Sub WSUnitscombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WSUnitscombo.SelectedIndexChanged
        If Initialize = True Then Exit Sub
        'update label text on CO2calcMain
        CO2calcMain.lblWSUnits.Text = WSUnitscombo.SelectedItem.ToString()

        ' set the module's varsCO2App.WhichWSUnits to current selection
        varsCO2App.WhichWSUnits = WSUnitscombo.SelectedIndex + 1


        ' Update the relevant menu elements and labels
        If varsCO2App.WhichWSUnits = 1 Then
            ' A value of 1 means m/sec and any other value means knots. The two menu checks are
            ' always set opposite each other. lblWSUnits is overwritten here with the short unit
            ' text, replacing the item text set just above.
            CO2calcMain.mnu2msec.Checked = True
            CO2calcMain.mnu2Knots.Checked = False
            CO2calcMain.LabelWindSpeed.Text = "Windspeed (m/sec)"
            CO2calcMain.lblWSUnits.Text = "m/sec"
        Else
            CO2calcMain.mnu2Knots.Checked = True
            CO2calcMain.mnu2msec.Checked = False
            CO2calcMain.LabelWindSpeed.Text = "Windspeed (knots)"
            CO2calcMain.lblWSUnits.Text = "knots"
            Application.DoEvents()
        End If
    End Sub


    Private Sub BoronCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoronCombo.SelectedIndexChanged
        If Initialize = True Then Exit Sub
        'update label text on CO2calcMain
        CO2calcMain.lblBoron.Text = BoronCombo.SelectedItem.ToString()

        ' set the module's varsCO2App.whichB to current selection
        varsCO2App.whichB = BoronCombo.SelectedIndex + 1

    End Sub


End Class
