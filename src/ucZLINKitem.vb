' Shows one row of a numbered list: a number, two text fields and a connection picture. The row
' reports clicks and keeps track of whether it is selected. Clicking any of its parts raises
' premuto with the number text, and the container decides which row becomes selected. The
' container then calls selezionata, which stores the flag and paints the background red when
' selected or light blue when not.
Imports System.Windows.Forms

Public Class ucZLINKitem
    Public Event premuto(num As String)
    ''' <summary>
    ''' Mirrors the background colour and is changed only through selezionata, so isSelected and the
    ''' colour stay in step.
    ''' </summary>
    Dim selected As Boolean = False

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Double buffering cuts flicker, and EnableNotifyMessage is what makes OnNotifyMessage
        ' below get called at all.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Public Sub Init(num As Integer, in1 As String, in2 As String)

        txtSrg.Text = in1
        txtDst.Text = in2
        ' The number is stored as text, and that text is what premuto reports as the row's
        ' identity.
        txtNum.Text = String.Format("{0}", num)
        txtNum.Enabled = True

    End Sub
    Public Sub selezionata(b As Boolean)
        If (b) Then
            Me.BackColor = Color.Red
        Else
            Me.BackColor = Color.LightSkyBlue
        End If
        selected = b
    End Sub
    Public Function isSelected()
        Return selected
    End Function
    Public Sub selezionaToggle()
        selezionata(Not selected)
    End Sub

    ''' <summary>
    ''' Every click handler sends the number text rather than the sender, so the listener finds the
    ''' row by comparing that text.
    ''' </summary>
    Private Sub txtNum_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtNum.MouseClick

        RaiseEvent premuto(txtNum.Text)

    End Sub
    Private Sub txtSrg_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSrg.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub

    Private Sub pbConnect_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pbConnect.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub

    Private Sub txtDst_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtDst.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub
    Private Sub ucZLINKitem_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub
    ''' <summary>
    ''' Notifications with message code &amp;H14 are kept from the base OnNotifyMessage, and all
    ''' other messages pass through unchanged.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(m As Message)
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
    ''' <summary>
    ''' True shows the digital connection image and False the analog one; the early Return stops the
    ''' analog assignment from overwriting the digital image.
    ''' </summary>
    Public Sub setDigital(b As Boolean)
        If (b) Then

            Me.pbConnect.Image = My.Resources.ConnectDigital
            Return
        End If

        Me.pbConnect.Image = My.Resources.ConnectAnalog


    End Sub

End Class
