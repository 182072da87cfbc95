' Shows a status row with two texts, a connection picture and two panels for read and write
' failure. Init fills in the texts and resets both panels to green. setFailRead and setFailWrite
' then turn a panel red on failure or back to green.
Imports System.Windows.Forms

Public Class ucZLINKstatItem

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Double buffering cuts flicker, and EnableNotifyMessage makes the OnNotifyMessage
        ' override below get called.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Public Sub Init(in1 As String, in2 As String)

        txtSrg.Text = in1
        txtDst.Text = in2
        setFailRead(False)
        setFailWrite(False)


    End Sub


    ''' <summary>
    ''' Message code &amp;H14 is not passed on to the base OnNotifyMessage, and everything else is.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(m As Message)
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
    Public Sub setDigital(b As Boolean)
        If (b) Then

            Me.pbConnect.Image = My.Resources.ConnectDigital
            Return
        End If

        Me.pbConnect.Image = My.Resources.ConnectAnalog


    End Sub
    Public Sub setFailRead(b As Boolean)
        If b Then
            pnlFailRead.BackColor = Color.Red
            Return
        End If
        pnlFailRead.BackColor = Color.Green
    End Sub
    Public Sub setFailWrite(b As Boolean)
        If b Then
            pnlFailWrite.BackColor = Color.Red
            Return
        End If
        pnlFailWrite.BackColor = Color.Green
    End Sub
End Class
