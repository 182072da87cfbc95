''' <summary>
''' Four controls, derived from GroupBox, TabControl, TabPage and TrackBar, share one identical
''' setup. Each constructor turns on double-buffered painting done wholly in WM_PAINT and enables
''' notification callbacks. Each OnNotifyMessage override passes every notified message to the base
''' handler except WM_ERASEBKGND (&amp;H14). The classes share no state.
''' </summary>
Public Class DratefenGroupBox
    Inherits GroupBox
    Public Sub New()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                            ControlStyles.OptimizedDoubleBuffer, True)


        ' Without this style the control never calls OnNotifyMessage, so the override below would
        ' not run.
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        If m.Msg <> &H14 Then

            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTabControl
    Inherits TabControl
    Public Sub New()
        ' These are the same styles as DratefenGroupBox, so the tab control paints through the
        ' same buffered path.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                            ControlStyles.OptimizedDoubleBuffer, True)


        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        If m.Msg <> &H14 Then

            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTabPage
    Inherits TabPage
    Public Sub New()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                            ControlStyles.OptimizedDoubleBuffer, True)


        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        If m.Msg <> &H14 Then

            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTrackBar
    Inherits TrackBar
    Public Sub New()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                            ControlStyles.OptimizedDoubleBuffer, True)


        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' This is the same filter as in the other three controls.
        If m.Msg <> &H14 Then

            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class
