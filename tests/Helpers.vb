Imports System.IO
Imports Controlli

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows and answers the dialogs they open.</summary>
Public Module Ui
    ''' <summary>
    ''' Runs act on the UI thread while every dialog it opens is answered: message boxes with OK (or
    ''' Cancel for a confirmation when refuse is set), file dialogs with file, and any other window
    ''' by handler. Returns the texts of the message boxes in order.
    ''' </summary>
    Public Function Run(ByVal act As Action, Optional ByVal file As String = Nothing, Optional ByVal refuse As Boolean = False,
                        Optional ByVal handler As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Visible Then Continue For
                                   Dim m As frmVisualizzaMessaggio = TryCast(f, frmVisualizzaMessaggio)
                                   If m IsNot Nothing Then
                                       shown.Add(m.txtMessaggio.Text)
                                       If refuse AndAlso m.btnCancel.Visible Then m.btnCancel.PerformClick() Else m.btnOK.PerformClick()
                                   ElseIf f.GetType().Name = "DialogForm" Then
                                       Dim controls As List(Of Control) = f.Controls.Cast(Of Control).ToList()
                                       controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                       controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                   ElseIf handler IsNot Nothing Then
                                       handler(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
        End Try
        Return shown
    End Function

    ''' <summary>Runs act and then lets the message loop run until done holds, answering as Run does.</summary>
    Public Function Until(ByVal act As Action, ByVal done As Func(Of Boolean), Optional ByVal file As String = Nothing,
                          Optional ByVal handler As Func(Of Form, Boolean) = Nothing, Optional ByVal ms As Integer = 60000) As List(Of String)
        Return Run(Sub()
                       act()
                       Dim sw As Stopwatch = Stopwatch.StartNew()
                       While Not done() AndAlso sw.ElapsedMilliseconds < ms
                           Application.DoEvents()
                           Threading.Thread.Sleep(10)
                       End While
                   End Sub, file, False, handler)
    End Function

    ''' <summary>Home, Configure, Next, offline: page 7 without a device.</summary>
    Public Sub Offline(ByVal f As Procedura_guidata)
        f.btnStartConfigurazione.PerformClick()
        f.btnAvanti.PerformClick()
        f.btnOffline.PerformClick()
    End Sub

    ''' <summary>Home, Configure, Next, manual search, the port chosen, Next: the connected page 7.</summary>
    Public Function Connect(ByVal f As Procedura_guidata, Optional ByVal port As String = Device.Port) As List(Of String)
        f.btnStartConfigurazione.PerformClick()
        f.btnAvanti.PerformClick()
        f.btnRicercaMan.PerformClick()
        f.cmbModbusCom.SelectedItem = port
        Return Run(Sub() f.btnAvanti.PerformClick())
    End Function

    ''' <summary>Clicks the row numbered index + 1 of a channel list, as a user does.</summary>
    Public Sub ClickRow(ByVal list As ucZLINKlist, ByVal index As Integer)
        Dim item As ucZLINKitem = list.Controls.OfType(Of ucZLINKitem).First(Function(i) i.txtNum.Text = CStr(index + 1))
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(item.txtNum, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>The rows of a channel list in order: number, source and destination names.</summary>
    Public Function Rows(ByVal list As ucZLINKlist) As List(Of String)
        Return list.Controls.OfType(Of ucZLINKitem).Where(Function(i) list.Controls.Contains(i)).
            OrderBy(Function(i) CInt(i.txtNum.Text)).Select(Function(i) $"{i.txtNum.Text} {i.txtSrg.Text} {i.txtDst.Text}").ToList()
    End Function

    ''' <summary>The main window on its home page, with the module lists in the settings folder.</summary>
    Public Function Start() As Procedura_guidata
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Dratefen", "Easy_Z_LINK1")
        Directory.CreateDirectory(dir)
        For Each l As String In {"digsrg.txt", "digdst.txt", "anasrg.txt", "anadst.txt"}
            If Not IO.File.Exists(Path.Combine(dir, l)) Then IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, l), Path.Combine(dir, l))
        Next
        ' The program looks for default.zlink1 beside the running executable, here the test runner.
        Procedura_guidata.default_ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.zlink1")
        Dim f As New Procedura_guidata()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Sub Close(ByVal f As Procedura_guidata)
        Run(Sub() f.Close())
        f.Dispose()
    End Sub

    ''' <summary>The index in Tab of the page shown, which is the wizard step.</summary>
    Public Function Page(ByVal f As Procedura_guidata) As Integer
        Dim pages() As TabPage = {f.TabPage35, f.TabPage30, f.TabPage31, f.TabPage2, f.TabPage3, f.TabPage4, f.TabPage26, f.TabPage27,
            f.TabPage28, f.TabPage29, f.TabPage33, f.TabPage1, f.TabPage7, f.TabPage5, f.TabPage6, f.TabPage8, f.TabPage9, f.TabPage10}
        Return Array.IndexOf(pages, f.Tab.TabPages(0))
    End Function
End Module

''' <summary>The device stand-in from stubs/ on a pseudo-terminal, for the time of a test.</summary>
Public Class Device
    Implements IDisposable
    Public Const Port As String = "/dev/ttyUSB9"
    Public ReadOnly LogFile As String = Path.GetTempFileName()
    Private socat As Process

    Public Sub New(Optional ByVal args As String = "--fw 100")
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZLINK1Device.exe")
        socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={Port} EXEC:""mono {exe} {args.Replace(",", "\,")} --log {LogFile}""") With {.UseShellExecute = False})
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While Not IO.File.Exists(Port) AndAlso sw.ElapsedMilliseconds < 5000
            Threading.Thread.Sleep(50)
        End While
        Threading.Thread.Sleep(300)
    End Sub

    ''' <summary>Reads registers of the stand-in as a Modbus master.</summary>
    Public Function Read(ByVal address As Integer, ByVal start As Integer, ByVal count As Integer) As Integer()
        Dim values() As Integer = Nothing
        Master(address, Sub(rtu) values = rtu.Read_Holding_Registers(start, count))
        Return values
    End Function

    Private Sub Master(ByVal address As Integer, ByVal act As Action(Of clsModbus))
        Dim com As New clsSeriale
        com.Serial_Open(Port, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)
        Dim rtu As New clsModbus With {.Address = address, .nRetry = 1, .Timeout = 1000}
        rtu.Modbus_setSerial(com)
        Try
            act(rtu)
        Finally
            com.Serial_Close()
        End Try
    End Sub

    ''' <summary>Writes registers of the stand-in as a Modbus master.</summary>
    Public Sub Write(ByVal address As Integer, ByVal start As Integer, ByVal ParamArray values() As Integer)
        Master(address, Sub(rtu) rtu.Write_Multiple_Register(start, values.Length, values))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' SIGTERM lets socat remove its link; the stand-in ends with its input.
        If Not socat.HasExited Then Process.Start("kill", socat.Id.ToString()).WaitForExit()
        socat.WaitForExit()
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While IO.File.Exists(Port) AndAlso sw.ElapsedMilliseconds < 3000
            Threading.Thread.Sleep(50)
        End While
    End Sub
End Class
