<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDigitale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkInvert = New System.Windows.Forms.CheckBox()
        Me.lblFaultMode = New System.Windows.Forms.Label()
        Me.cmbFaultMode = New System.Windows.Forms.ComboBox()
        Me.lblFaultValue = New System.Windows.Forms.Label()
        Me.cmbFault = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkInvert
        '
        Me.chkInvert.BackColor = System.Drawing.Color.Transparent
        Me.chkInvert.ForeColor = System.Drawing.Color.White
        Me.chkInvert.Location = New System.Drawing.Point(20, 20)
        Me.chkInvert.Name = "chkInvert"
        Me.chkInvert.Size = New System.Drawing.Size(300, 24)
        Me.chkInvert.Text = "Invert the value"
        '
        'lblFaultMode
        '
        Me.lblFaultMode.BackColor = System.Drawing.Color.Transparent
        Me.lblFaultMode.ForeColor = System.Drawing.Color.White
        Me.lblFaultMode.Location = New System.Drawing.Point(20, 60)
        Me.lblFaultMode.Name = "lblFaultMode"
        Me.lblFaultMode.Size = New System.Drawing.Size(140, 21)
        Me.lblFaultMode.Text = "On fault"
        '
        'cmbFaultMode
        '
        Me.cmbFaultMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbFaultMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFaultMode.Items.AddRange(New Object() {"Keep the last value", "Write the fault value"})
        Me.cmbFaultMode.Location = New System.Drawing.Point(170, 57)
        Me.cmbFaultMode.Name = "cmbFaultMode"
        Me.cmbFaultMode.Size = New System.Drawing.Size(180, 21)
        '
        'lblFaultValue
        '
        Me.lblFaultValue.BackColor = System.Drawing.Color.Transparent
        Me.lblFaultValue.ForeColor = System.Drawing.Color.White
        Me.lblFaultValue.Location = New System.Drawing.Point(20, 95)
        Me.lblFaultValue.Name = "lblFaultValue"
        Me.lblFaultValue.Size = New System.Drawing.Size(140, 21)
        Me.lblFaultValue.Text = "Fault value"
        '
        'cmbFault
        '
        Me.cmbFault.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFault.Items.AddRange(New Object() {"0", "1"})
        Me.cmbFault.Location = New System.Drawing.Point(170, 92)
        Me.cmbFault.Name = "cmbFault"
        Me.cmbFault.Size = New System.Drawing.Size(180, 21)
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_trasp
        Me.btnOK.Location = New System.Drawing.Point(170, 135)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 30)
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCancel.Location = New System.Drawing.Point(265, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 30)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'frmDigitale
        '
        Me.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.ClientSize = New System.Drawing.Size(370, 180)
        Me.Controls.Add(Me.chkInvert)
        Me.Controls.Add(Me.lblFaultMode)
        Me.Controls.Add(Me.cmbFaultMode)
        Me.Controls.Add(Me.lblFaultValue)
        Me.Controls.Add(Me.cmbFault)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDigitale"
        Me.Text = "Digital channel options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkInvert As System.Windows.Forms.CheckBox
    Friend WithEvents lblFaultMode As System.Windows.Forms.Label
    Friend WithEvents cmbFaultMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblFaultValue As System.Windows.Forms.Label
    Friend WithEvents cmbFault As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
