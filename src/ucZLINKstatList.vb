''' <summary>
''' Shows a vertical stack of ucZLINKstatItem rows and keeps them in an array so callers can reach
''' each row by its position. AddNext places each new row h pixels below the last, clear disposes
''' all rows and restarts at the top, and setFailRead and setFailWrite pass a flag to one row.
''' </summary>
Public Class ucZLINKstatList

    Private items() As ucZLINKstatItem = New ucZLINKstatItem() {}
    Private next_item As Integer = 0
    Public Sub AddNext(ByVal nome1 As String, _
        ByVal nome2 As String, ByVal digital As Boolean)

        Dim xi As ucZLINKstatItem = New ucZLINKstatItem
        xi.Init(nome1, nome2)
        xi.setDigital(digital)

        ' Rows stack by index; with h at 29, the third row (next_item 2) sits at y 58.
        xi.Location = New Point(0, next_item * h)

        ReDim Preserve items(next_item)
        items(next_item) = xi
        Controls.Add(items(next_item))


        Controls.Add(xi)

        next_item += 1


    End Sub

    Public Sub clear()
        For i As Integer = 0 To items.Length - 1
            Dim item As ucZLINKstatItem = items(i)
            Controls.Remove(item)
            item.Dispose()
        Next

        ' Leaves an empty array, so the next AddNext starts again at index 0 and y 0.
        ReDim items(-1)
        next_item = 0


    End Sub

    Private Sub ucZLINKstatList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VerticalScroll.Visible = True

    End Sub

    Public Sub New()

        MyBase.New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
               ControlStyles.OptimizedDoubleBuffer, True)

        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

        h = 29
        next_item = 0

    End Sub

    Private h As Integer

    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        ' Every message except &H14 goes on to the base handler.
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

    Public Sub setFailRead(ByVal p As Integer, ByVal b As Boolean)
        ' p must be the index of a row added since the last clear, or the array access fails.
        items(p).setFailRead(b)
    End Sub

    Public Sub setFailWrite(ByVal p As Integer, ByVal b As Boolean)
        items(p).setFailWrite(b)
    End Sub
End Class

Public Enum DataTypeRegister
    UnSigned16Bit = 0
    UnSigned32Bit = 1
    Signed16Bit = 2
    Signed32Bit = 3
End Enum
