''' <summary>
''' The program's message box, centred over the caller: mode 1 shows the text with OK, mode 2 asks
''' for a confirmation with OK and Cancel.
''' </summary>
Public Class frmVisualizzaMessaggio
    Public Sub New(ByVal mode As Integer, ByVal s As String, ByVal pos As Point, ByVal size As Point)
        InitializeComponent()
        StartPosition = FormStartPosition.Manual
        Dim x As Integer = pos.X + ((size.X - Me.Width) / 2)
        Dim y As Integer = pos.Y + ((size.Y - Me.Height) / 2)
        Location = New Point(x, y)
        txtMessaggio.Text = s
        btnCancel.Visible = (mode = 2)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub
End Class
