''' <summary>
''' Lets the user pick the language of the program; after OK, cult holds the chosen culture name.
''' </summary>
Public Class frmSelezioneLinguaggio
    Public cult As String
    Private culture() As String = {"en", "it"}

    Public Sub New(ByVal c As String)
        InitializeComponent()
        cult = c
        cmbLingua.SelectedIndex = Math.Max(0, Array.IndexOf(culture, c))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        cult = culture(cmbLingua.SelectedIndex)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub
End Class
