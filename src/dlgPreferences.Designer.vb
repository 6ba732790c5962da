<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPreferences
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BoronCombo = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.WSUnitscombo = New System.Windows.Forms.ComboBox
        Me.Fluxcombo = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Kcombo = New System.Windows.Forms.ComboBox
        Me.pHcombo = New System.Windows.Forms.ComboBox
        Me.KHSO4combo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 373)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BoronCombo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.WSUnitscombo)
        Me.GroupBox1.Controls.Add(Me.Fluxcombo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Kcombo)
        Me.GroupBox1.Controls.Add(Me.pHcombo)
        Me.GroupBox1.Controls.Add(Me.KHSO4combo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(24, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 308)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parameters"
        '
        'BoronCombo
        '
        Me.BoronCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BoronCombo.FormattingEnabled = True
        Me.BoronCombo.Location = New System.Drawing.Point(22, 166)
        Me.BoronCombo.Name = "BoronCombo"
        Me.BoronCombo.Size = New System.Drawing.Size(355, 21)
        Me.BoronCombo.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(23, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Boron Total"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Windspeed Units"
        '
        'WSUnitscombo
        '
        Me.WSUnitscombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WSUnitscombo.FormattingEnabled = True
        Me.WSUnitscombo.Location = New System.Drawing.Point(22, 255)
        Me.WSUnitscombo.Name = "WSUnitscombo"
        Me.WSUnitscombo.Size = New System.Drawing.Size(355, 21)
        Me.WSUnitscombo.TabIndex = 40
        '
        'Fluxcombo
        '
        Me.Fluxcombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fluxcombo.FormattingEnabled = True
        Me.Fluxcombo.Location = New System.Drawing.Point(22, 211)
        Me.Fluxcombo.Name = "Fluxcombo"
        Me.Fluxcombo.Size = New System.Drawing.Size(355, 21)
        Me.Fluxcombo.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Air-sea Flux"
        '
        'Kcombo
        '
        Me.Kcombo.BackColor = System.Drawing.SystemColors.Window
        Me.Kcombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Kcombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Kcombo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kcombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Kcombo.Location = New System.Drawing.Point(22, 34)
        Me.Kcombo.Name = "Kcombo"
        Me.Kcombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Kcombo.Size = New System.Drawing.Size(355, 22)
        Me.Kcombo.TabIndex = 35
        '
        'pHcombo
        '
        Me.pHcombo.BackColor = System.Drawing.SystemColors.Window
        Me.pHcombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.pHcombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pHcombo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pHcombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pHcombo.Location = New System.Drawing.Point(22, 124)
        Me.pHcombo.Name = "pHcombo"
        Me.pHcombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pHcombo.Size = New System.Drawing.Size(355, 22)
        Me.pHcombo.TabIndex = 34
        '
        'KHSO4combo
        '
        Me.KHSO4combo.BackColor = System.Drawing.SystemColors.Window
        Me.KHSO4combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.KHSO4combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KHSO4combo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KHSO4combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KHSO4combo.Location = New System.Drawing.Point(22, 78)
        Me.KHSO4combo.Name = "KHSO4combo"
        Me.KHSO4combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KHSO4combo.Size = New System.Drawing.Size(355, 22)
        Me.KHSO4combo.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(122, 22)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Set of Constants"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(20, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(122, 22)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "KHSO4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(20, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(122, 22)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "pH Scale"
        '
        'dlgPreferences
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 414)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPreferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Kcombo As System.Windows.Forms.ComboBox
    Public WithEvents pHcombo As System.Windows.Forms.ComboBox
    Public WithEvents KHSO4combo As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Fluxcombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WSUnitscombo As System.Windows.Forms.ComboBox
    Friend WithEvents BoronCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
