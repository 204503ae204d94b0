<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.txtWelcomeTo = New System.Windows.Forms.TextBox()
        Me.lblWelcomeTo = New System.Windows.Forms.Label()
        Me.NumericUpDownESPDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxAlwaysOnTop = New System.Windows.Forms.ComboBox()
        Me.lblAlwaysOnTop = New System.Windows.Forms.Label()
        Me.NumericUpDownTalkDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblTimerEnabled = New System.Windows.Forms.Label()
        Me.lblTalkDelay = New System.Windows.Forms.Label()
        Me.btnCancelSettings = New System.Windows.Forms.Button()
        Me.btnSaveSettings = New System.Windows.Forms.Button()
        Me.txtRegisterSymbol = New System.Windows.Forms.TextBox()
        Me.lblRegisterSymbol = New System.Windows.Forms.Label()
        CType(Me.NumericUpDownESPDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTalkDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtWelcomeTo
        '
        Me.txtWelcomeTo.Location = New System.Drawing.Point(13, 121)
        Me.txtWelcomeTo.Name = "txtWelcomeTo"
        Me.txtWelcomeTo.Size = New System.Drawing.Size(166, 20)
        Me.txtWelcomeTo.TabIndex = 56
        Me.txtWelcomeTo.Text = "Name Caller"
        Me.txtWelcomeTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblWelcomeTo
        '
        Me.lblWelcomeTo.AutoSize = True
        Me.lblWelcomeTo.Location = New System.Drawing.Point(10, 105)
        Me.lblWelcomeTo.Name = "lblWelcomeTo"
        Me.lblWelcomeTo.Size = New System.Drawing.Size(58, 13)
        Me.lblWelcomeTo.TabIndex = 55
        Me.lblWelcomeTo.Text = "Event Title"
        '
        'NumericUpDownESPDelay
        '
        Me.NumericUpDownESPDelay.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDownESPDelay.DecimalPlaces = 1
        Me.NumericUpDownESPDelay.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownESPDelay.Location = New System.Drawing.Point(126, 43)
        Me.NumericUpDownESPDelay.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownESPDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownESPDelay.Name = "NumericUpDownESPDelay"
        Me.NumericUpDownESPDelay.ReadOnly = True
        Me.NumericUpDownESPDelay.Size = New System.Drawing.Size(53, 20)
        Me.NumericUpDownESPDelay.TabIndex = 49
        Me.NumericUpDownESPDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownESPDelay.Value = New Decimal(New Integer() {4, 0, 0, 65536})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "ESP Delay (Seconds)"
        '
        'ComboBoxAlwaysOnTop
        '
        Me.ComboBoxAlwaysOnTop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAlwaysOnTop.FormattingEnabled = True
        Me.ComboBoxAlwaysOnTop.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBoxAlwaysOnTop.Location = New System.Drawing.Point(126, 71)
        Me.ComboBoxAlwaysOnTop.Name = "ComboBoxAlwaysOnTop"
        Me.ComboBoxAlwaysOnTop.Size = New System.Drawing.Size(53, 21)
        Me.ComboBoxAlwaysOnTop.TabIndex = 51
        '
        'lblAlwaysOnTop
        '
        Me.lblAlwaysOnTop.AutoSize = True
        Me.lblAlwaysOnTop.Location = New System.Drawing.Point(10, 74)
        Me.lblAlwaysOnTop.Name = "lblAlwaysOnTop"
        Me.lblAlwaysOnTop.Size = New System.Drawing.Size(77, 13)
        Me.lblAlwaysOnTop.TabIndex = 50
        Me.lblAlwaysOnTop.Text = "Always on Top"
        '
        'NumericUpDownTalkDelay
        '
        Me.NumericUpDownTalkDelay.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDownTalkDelay.DecimalPlaces = 1
        Me.NumericUpDownTalkDelay.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownTalkDelay.Location = New System.Drawing.Point(126, 15)
        Me.NumericUpDownTalkDelay.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownTalkDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownTalkDelay.Name = "NumericUpDownTalkDelay"
        Me.NumericUpDownTalkDelay.ReadOnly = True
        Me.NumericUpDownTalkDelay.Size = New System.Drawing.Size(53, 20)
        Me.NumericUpDownTalkDelay.TabIndex = 48
        Me.NumericUpDownTalkDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownTalkDelay.Value = New Decimal(New Integer() {4, 0, 0, 65536})
        '
        'lblTimerEnabled
        '
        Me.lblTimerEnabled.AutoSize = True
        Me.lblTimerEnabled.Location = New System.Drawing.Point(10, 72)
        Me.lblTimerEnabled.Name = "lblTimerEnabled"
        Me.lblTimerEnabled.Size = New System.Drawing.Size(75, 13)
        Me.lblTimerEnabled.TabIndex = 47
        Me.lblTimerEnabled.Text = "Timer Enabled"
        Me.lblTimerEnabled.Visible = False
        '
        'lblTalkDelay
        '
        Me.lblTalkDelay.AutoSize = True
        Me.lblTalkDelay.Location = New System.Drawing.Point(10, 17)
        Me.lblTalkDelay.Name = "lblTalkDelay"
        Me.lblTalkDelay.Size = New System.Drawing.Size(109, 13)
        Me.lblTalkDelay.TabIndex = 46
        Me.lblTalkDelay.Text = "Talk Delay (Seconds)"
        '
        'btnCancelSettings
        '
        Me.btnCancelSettings.Location = New System.Drawing.Point(101, 208)
        Me.btnCancelSettings.Name = "btnCancelSettings"
        Me.btnCancelSettings.Size = New System.Drawing.Size(78, 23)
        Me.btnCancelSettings.TabIndex = 53
        Me.btnCancelSettings.Text = "Cancel"
        Me.btnCancelSettings.UseVisualStyleBackColor = True
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Location = New System.Drawing.Point(12, 208)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(78, 23)
        Me.btnSaveSettings.TabIndex = 52
        Me.btnSaveSettings.Text = "Save"
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'txtRegisterSymbol
        '
        Me.txtRegisterSymbol.Location = New System.Drawing.Point(13, 166)
        Me.txtRegisterSymbol.Name = "txtRegisterSymbol"
        Me.txtRegisterSymbol.Size = New System.Drawing.Size(166, 20)
        Me.txtRegisterSymbol.TabIndex = 62
        Me.txtRegisterSymbol.Text = "$"
        Me.txtRegisterSymbol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRegisterSymbol
        '
        Me.lblRegisterSymbol.AutoSize = True
        Me.lblRegisterSymbol.Location = New System.Drawing.Point(10, 150)
        Me.lblRegisterSymbol.Name = "lblRegisterSymbol"
        Me.lblRegisterSymbol.Size = New System.Drawing.Size(88, 13)
        Me.lblRegisterSymbol.TabIndex = 63
        Me.lblRegisterSymbol.Text = "Register Symbols"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(193, 247)
        Me.Controls.Add(Me.lblRegisterSymbol)
        Me.Controls.Add(Me.txtRegisterSymbol)
        Me.Controls.Add(Me.txtWelcomeTo)
        Me.Controls.Add(Me.lblWelcomeTo)
        Me.Controls.Add(Me.NumericUpDownESPDelay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxAlwaysOnTop)
        Me.Controls.Add(Me.lblAlwaysOnTop)
        Me.Controls.Add(Me.NumericUpDownTalkDelay)
        Me.Controls.Add(Me.lblTimerEnabled)
        Me.Controls.Add(Me.lblTalkDelay)
        Me.Controls.Add(Me.btnCancelSettings)
        Me.Controls.Add(Me.btnSaveSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General Settings"
        Me.TopMost = True
        CType(Me.NumericUpDownESPDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTalkDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtWelcomeTo As System.Windows.Forms.TextBox
    Friend WithEvents lblWelcomeTo As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownESPDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAlwaysOnTop As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlwaysOnTop As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTalkDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTimerEnabled As System.Windows.Forms.Label
    Friend WithEvents lblTalkDelay As System.Windows.Forms.Label
    Friend WithEvents btnCancelSettings As System.Windows.Forms.Button
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents txtRegisterSymbol As System.Windows.Forms.TextBox
    Friend WithEvents lblRegisterSymbol As System.Windows.Forms.Label
End Class
