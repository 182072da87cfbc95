''' <summary>
''' The options of a digital channel: inversion, and what is written when the source is lost.
''' </summary>
Public Class frmDigitale
    Public Sub New(ByVal pos As Point, ByVal size As Point)
        InitializeComponent()
        StartPosition = FormStartPosition.Manual
        Dim x As Integer = pos.X + ((size.X - Me.Width) / 2)
        Dim y As Integer = pos.Y + ((size.Y - Me.Height) / 2)
        Location = New Point(x, y)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Public Sub init(ByRef c As clsDigitale)
        chkInvert.Checked = (c.invert <> 0)
        cmbFaultMode.SelectedIndex = If(c.faultMode <> 0, 1, 0)
        cmbFault.SelectedIndex = If(c.fault <> 0, 1, 0)
    End Sub

    Public Sub initNew()
        chkInvert.Checked = False
        cmbFaultMode.SelectedIndex = 0
        cmbFault.SelectedIndex = 0
    End Sub

    Private Sub cmbFaultMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFaultMode.SelectedIndexChanged
        ' As in frmScala, index 0 keeps the last value and hides the fault value.
        cmbFault.Visible = (cmbFaultMode.SelectedIndex <> 0)
        lblFaultValue.Visible = cmbFault.Visible
    End Sub
End Class
