' Keeps an ordered, scrollable stack of ucZLINKitem rows, each placed h pixels below the one
' before and numbered from 1. items holds the rows in display order, and next_item counts how many
' are in use. After an add, remove or move, renumber rewrites each row's number and Review
' repositions the rows. A click on a row comes back through premutoHandler, which selects the row
' whose number text matches, so the numbers have to stay unique.
Imports System.Windows.Forms

Public Class ucZLINKlist
    ''' <summary>
    ''' Rows in display order, with index 0 at the top.
    ''' </summary>
    Dim items() As ucZLINKitem = {}
    Dim next_item As Integer = 0
    ''' <summary>
    ''' Row height in pixels, set to 29 in the constructor and used both for placing new rows and
    ''' for repositioning them.
    ''' </summary>
    Dim h As Integer
    Dim typeDigital As Boolean = True

    ''' <summary>
    ''' Each row is taken out of Controls before it is disposed; the array is then emptied and the
    ''' count reset, so the next AddNext is numbered 1.
    ''' </summary>
    Public Sub clear()
        For index = 0 To items.Length - 1
            Dim copy = items(index)
            Me.Controls.Remove(copy)
            copy.Dispose()
        Next

        ReDim items(-1)
        next_item = 0

    End Sub
    Sub gestioneDigitalePremuto()
    End Sub
    Public Sub AddNext(nome1 As String, nome2 As String)

        Dim t As New ucZLINKitem
        ' The new row gets number next_item + 1, one past the current last number.
        t.Init(next_item + 1, nome1, nome2)
        If typeDigital Then
            t.setDigital(True)
        Else
            t.setDigital(False)
        End If
        AddHandler t.premuto, AddressOf premutoHandler
        ' With h = 29, the fourth row (next_item = 3) goes at AutoScrollPosition.Y + 87.
        ' AutoScrollPosition.Y is zero or negative when the list is scrolled, so adding it keeps
        ' the row aligned with the scrolled content.
        t.Location = New Point(0, Me.AutoScrollPosition.Y + next_item * h)
        ' Grows the array by one slot and keeps the existing rows.
        ReDim Preserve items(next_item)
        items(next_item) = t
        Me.Controls.Add(items(next_item))
        Me.Controls.Add(t)

        next_item += 1
        Review()

    End Sub
    ''' <summary>
    ''' Builds a copy one shorter that skips pos: rows before pos keep their index and rows after it
    ''' move down by one. For example, with 4 rows and pos = 1, tmp has indices 0 to 2 and receives
    ''' rows 0, 2 and 3. Row positions are left as they are here; RemoveATandReview adds the Review
    ''' call.
    ''' </summary>
    Public Sub RemoveAT(pos As Integer)

        Dim tmp(next_item - 2) As ucZLINKitem
        Dim item = items(pos)
        Me.Controls.Remove(item)
        item.Dispose()
        If next_item > 1 Then

            For index = 0 To pos - 1

                tmp(index) = items(index)
            Next

            For index = pos + 1 To next_item - 1

                tmp(index - 1) = items(index)
            Next

            items = tmp
            next_item -= 1
        Else
            next_item = 0
        End If
        renumber()
    End Sub
    Public Sub RemoveATandReview(pos As Integer)
        RemoveAT(pos)
        Review()
    End Sub
    ''' <summary>
    ''' Recomputes each row's top from its array index, so it has to run after any change to the
    ''' order.
    ''' </summary>
    Public Sub Review()
        For index = 0 To next_item - 1


            items(index).Location = New Point(0, Me.AutoScrollPosition.Y + index * h)

        Next
    End Sub
    ''' <summary>
    ''' Returns the index of the first selected row counting from the top, or -1 when no row is
    ''' selected.
    ''' </summary>
    Public Function getSelected() As Integer
        For index = 0 To next_item - 1

            If items(index).isSelected Then Return index
        Next

        Return -1
    End Function
    Private Sub renumber()

        ' Numbers follow array order from 1 to next_item, which keeps them unique for
        ' premutoHandler's text lookup.
        For index = 0 To next_item - 1



            items(index).txtNum.Text = String.Format("{0}", index + 1)
        Next
    End Sub
    Public Sub spostaSuSelected()
        Dim sel As Integer = getSelected()
        ' Nothing happens when no row is selected or the selected row is already first.
        If (sel = -1) Then Return
        If (sel = 0) Then Return
        spostaSu(sel)

    End Sub
    Public Sub spostaGiuSelected()
        Dim sel As Integer = getSelected()
        If (sel = -1) Then Return
        If (sel = next_item - 1) Then Return
        spostaGiu(sel)

    End Sub
    ''' <summary>
    ''' Swaps the row at pos with the one above it, so pos must be at least 1. renumber runs before
    ''' Review so that both the numbers and the positions follow the new order.
    ''' </summary>
    Public Sub spostaSu(pos As Integer)
        Dim t As ucZLINKitem = items(pos)
        Dim tbefore As ucZLINKitem = items(pos - 1)
        items(pos - 1) = t
        items(pos) = tbefore

        renumber()

        Review()
    End Sub
    Public Sub spostaGiu(pos As Integer)
        Dim t As ucZLINKitem = items(pos)
        Dim tbefore As ucZLINKitem = items(pos + 1)
        items(pos + 1) = t
        items(pos) = tbefore
        renumber()

        Review()
    End Sub
    Public Sub removeSelected()
        Dim cnt As Integer = 0

        ' cnt advances only when no row was removed, because a removal shifts the next row into
        ' the same index; the loop ends once every selected row is gone.
        While cnt < next_item
            If (items(cnt).isSelected) Then
                RemoveATandReview(cnt)
            Else
                cnt += 1
            End If
        End While
    End Sub
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        h = 29
        next_item = 0
    End Sub
    Public Sub setDigital(b As Boolean)

        typeDigital = b
    End Sub
    ''' <summary>
    ''' A click on empty space in the list clears the selection of every row.
    ''' </summary>
    Private Sub ucZLINKlist_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        For index = 0 To next_item - 1


            items(index).selezionata(False)
        Next
    End Sub

    ''' <summary>
    ''' Marks the row whose number text equals num as selected and clears every other row.
    ''' </summary>
    Private Sub premutoHandler(num As String)

        For index = 0 To next_item - 1

            If (Not items(index).txtNum.Text = num) Then
                items(index).selezionata(False)
            Else
                items(index).selezionata(True)
            End If

        Next


    End Sub
    Protected Overrides Sub OnNotifyMessage(m As Message)
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
    ''' <summary>
    ''' sel is an index into items, such as the value from getSelected; only the two text fields
    ''' change, while the number and position stay the same.
    ''' </summary>
    Public Sub modifica(sel As Integer, srg As String, dst As String)
        items(sel).txtSrg.Text = srg
        items(sel).txtDst.Text = dst

    End Sub
End Class
