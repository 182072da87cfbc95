''' <summary>
''' Drives the configuration wizard to the digital page (12) and the analog page (13). It checks
''' that channels are added, shown again on modify, moved, deleted and reopened on the resource they
''' were saved on. The shared helpers build handler functions that answer the dialogs passed to
''' them, telling them apart by type or by title. Point fills a free Modbus point, while Digital and
''' Analog chain the input, output and options or scale dialogs; ConfigurationTests reuses all
''' three. Each test starts a form with Ui.Start and closes it in Finally, so a failed assertion
''' still reaches Ui.Close.
''' </summary>
Public Class ChannelTests
    ''' <summary>Sets a free Modbus point in an input or output dialog and presses OK.</summary>
    Public Shared Sub Point(ByVal io As frmINOUT, ByVal name As String, ByVal type As Integer, ByVal addr As Integer, ByVal reg As Integer, Optional ByVal bit As Integer = 1)
        ' Index 0 of the device list is "Modbus point", as the first test asserts, so the request
        ' type, address, register and bit fields below are the ones in use; bit is 1 when the
        ' caller passes none.
        io.cmbTipoDispositivo.SelectedIndex = 0
        io.cmbMBreqTipo.SelectedIndex = type
        io.numMBaddr.Value = addr
        io.numMBreg.Value = reg
        io.numMBbit.Value = bit
        io.txtNome.Text = name
        io.btnOK.PerformClick()
    End Sub

    ''' <summary>Answers the three dialogs of a digital channel: input, output, options.</summary>
    Public Shared Function Digital(ByVal input As Action(Of frmINOUT), ByVal output As Action(Of frmINOUT), ByVal invert As Boolean) As Func(Of Form, Boolean)
        ' Input and output dialogs are both frmINOUT and are told apart only by their titles
        ' against the resource strings, while the options dialog is matched by type; the function
        ' returns True for every form.
        Return Function(f As Form)
                   If f.Text = My.Resources.digitaliInput Then input(f)
                   If f.Text = My.Resources.digitaliOutput Then output(f)
                   If TypeOf f Is frmDigitale Then
                       CType(f, frmDigitale).chkInvert.Checked = invert
                       CType(f, frmDigitale).btnOK.PerformClick()
                   End If
                   Return True
               End Function
    End Function

    ''' <summary>Answers the three dialogs of an analog channel: input, output, scale.</summary>
    Public Shared Function Analog(ByVal input As Action(Of frmINOUT), ByVal output As Action(Of frmINOUT), ByVal size As Integer, ByVal scale() As Long) As Func(Of Form, Boolean)
        ' The scale array is read in the order input begin, input end, output begin, output end,
        ' and size is an index into cmbAnaSize, not a bit count.
        Return Function(f As Form)
                   If f.Text = My.Resources.analogicaInput Then input(f)
                   If f.Text = My.Resources.analogicaOutput Then output(f)
                   Dim s As frmScala = TryCast(f, frmScala)
                   If s IsNot Nothing Then
                       s.cmbAnaSize.SelectedIndex = size
                       s.numIngressoInizioScala.Value = scale(0)
                       s.numIngressoFineScala.Value = scale(1)
                       s.numUscitaInizioScala.Value = scale(2)
                       s.numUscitaFineScala.Value = scale(3)
                       s.btnOK.PerformClick()
                   End If
                   Return True
               End Function
    End Function

    ''' <summary>Offline, new configuration, remote I/O master, Next to page 12.</summary>
    Public Shared Sub ToChannels(ByVal f As Procedura_guidata)
        ' The three Next clicks after mode index 1 and master type index 0 reach page 12, as the
        ' tests assert; the analog page is one more Next.
        Ui.Offline(f)
        Ui.Run(Sub() f.btnNuovaCfg.PerformClick())
        f.cmbFunzionamento.SelectedIndex = 1
        f.ComboBoxTipoMSSL.SelectedIndex = 0
        f.btnAvanti.PerformClick()
        f.btnAvanti.PerformClick()
        f.btnAvanti.PerformClick()
    End Sub

    <Fact>
    Public Sub DigitalChannelsAreAddedModifiedMovedAndDeleted()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            ToChannels(f)
            Assert.Equal(12, Ui.Page(f))
            Dim devices As New List(Of Object), resources As New List(Of Object)
            ' The input dialog records the offered devices and resources before choosing, so the
            ' asserts below check the lists; the output is a Modbus point of type 2, address 5,
            ' register 10, bit 3, and the channel is inverted.
            Ui.Run(Sub() f.btnDigAdd.PerformClick(), handler:=Digital(
                Sub(io)
                    devices.AddRange(io.cmbTipoDispositivo.Items.Cast(Of Object))
                    io.cmbTipoDispositivo.SelectedItem = "DIN8"
                    resources.AddRange(io.cmbRisorsaDispositivo.Items.Cast(Of Object))
                    io.cmbRisorsaDispositivo.SelectedItem = "Input 2"
                    io.txtNome.Text = "pump"
                    io.btnOK.PerformClick()
                End Sub, Sub(io) Point(io, "lamp", 2, 5, 10, 3), True))
            Assert.Equal({"Modbus point", "DIN8", "AIO4"}, devices)
            Assert.Equal({"Input 1", "Input 2", "Input 3"}, resources)
            ' A row reads as its number, the input name and the output name.
            Assert.Equal({"1 pump lamp"}, Ui.Rows(f.UcZLINKlistDigitali))

            ' Modify shows what was stored: the module row, and the register and bit as entered.
            Dim shownOut(3) As Decimal, shownRes As String = "", inverted As Boolean
            Ui.ClickRow(f.UcZLINKlistDigitali, 0)
            ' Only the input dialog is matched by title here, so any other frmINOUT is taken as
            ' the output; the handler renames the input and otherwise only reads and confirms.
            Ui.Run(Sub() f.btnDigModifica.PerformClick(), handler:=Function(w As Form)
                Dim io As frmINOUT = TryCast(w, frmINOUT)
                If io IsNot Nothing AndAlso w.Text = My.Resources.digitaliInput Then
                    shownRes = io.cmbRisorsaDispositivo.SelectedItem
                    io.txtNome.Text = "pump2"
                    io.btnOK.PerformClick()
                ElseIf io IsNot Nothing Then
                    shownOut = {io.cmbMBreqTipo.SelectedIndex, io.numMBaddr.Value, io.numMBreg.Value, io.numMBbit.Value}
                    io.btnOK.PerformClick()
                ElseIf TypeOf w Is frmDigitale Then
                    inverted = CType(w, frmDigitale).chkInvert.Checked
                    CType(w, frmDigitale).btnOK.PerformClick()
                End If
                Return True
            End Function)
            Assert.Equal("Input 2", shownRes)
            ' These are the lamp point's request type 2, address 5, register 10 and bit 3, as
            ' passed to Point when the channel was added.
            Assert.Equal({2D, 5D, 10D, 3D}, shownOut)
            Assert.True(inverted)
            Assert.Equal({"1 pump2 lamp"}, Ui.Rows(f.UcZLINKlistDigitali))

            ' The new channel becomes row 2 (index 1), which is clicked before Up; after Up and
            ' then Down the rows are back in their first order.
            Ui.Run(Sub() f.btnDigAdd.PerformClick(), handler:=Digital(Sub(io) Point(io, "in2", 0, 1, 1), Sub(io) Point(io, "out2", 0, 1, 2), False))
            Ui.ClickRow(f.UcZLINKlistDigitali, 1)
            f.btnDigSu.PerformClick()
            Assert.Equal({"1 in2 out2", "2 pump2 lamp"}, Ui.Rows(f.UcZLINKlistDigitali))
            f.btnDigGiu.PerformClick()
            Assert.Equal({"1 pump2 lamp", "2 in2 out2"}, Ui.Rows(f.UcZLINKlistDigitali))
            ' Deleting row 0 removes pump2 lamp and the remaining channel is renumbered 1.
            Ui.ClickRow(f.UcZLINKlistDigitali, 0)
            f.btnDigDel.PerformClick()
            Assert.Equal({"1 in2 out2"}, Ui.Rows(f.UcZLINKlistDigitali))

            ' A resource that two devices share reopens in the device it was saved on; once it is
            ' no longer listed, the device's first shows. Back on a free point, the bit is editable.
            f.moduliDigitaliSrg.Add(New clsDigitale With {.srgNome = "DIN16", .dstNome = "Input 9", .srgMBtype = 1, .srgMBreg = 9, .srgMBbit = 1})
            ' Two DIN16 entries are appended, Input 9 ahead of Input 1; the channel added next is
            ' saved on Input 1 and becomes row index 1.
            f.moduliDigitaliSrg.Add(New clsDigitale With {.srgNome = "DIN16", .dstNome = "Input 1", .srgMBtype = 1, .srgMBreg = 1, .srgMBbit = 1})
            Ui.Run(Sub() f.btnDigAdd.PerformClick(), handler:=Digital(
                Sub(io)
                    io.cmbTipoDispositivo.SelectedItem = "DIN16"
                    io.cmbRisorsaDispositivo.SelectedItem = "Input 1"
                    io.btnOK.PerformClick()
                End Sub, Sub(io) Point(io, "out3", 0, 1, 3), False))
            Dim reopened As New List(Of Object), bitEditable As Boolean
            ' The first pass reopens with the Input 1 entry still listed; the second removes that
            ' last entry first, and the assertion expects Input 9, the device's remaining entry.
            For Each listed As Boolean In {True, False}
                If Not listed Then f.moduliDigitaliSrg.RemoveAt(f.moduliDigitaliSrg.Count - 1)
                Ui.ClickRow(f.UcZLINKlistDigitali, 1)
                Ui.Run(Sub() f.btnDigModifica.PerformClick(), handler:=Function(w As Form)
                    Dim io As frmINOUT = TryCast(w, frmINOUT)
                    If io Is Nothing Then Return True
                    reopened.Add(io.cmbRisorsaDispositivo.SelectedItem)
                    io.cmbTipoDispositivo.SelectedIndex = 0
                    io.cmbMBreqTipo.SelectedIndex = 2
                    ' bitEditable is overwritten on each pass, so only the second pass's value
                    ' reaches the assertion; Cancel closes each dialog.
                    bitEditable = io.numMBbit.Enabled
                    io.btnCancel.PerformClick()
                    Return True
                End Function)
            Next
            Assert.Equal({"Input 1", "Input 9"}, reopened)
            Assert.True(bitEditable)
        Finally
            Ui.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub AnalogChannelsAreAddedModifiedMovedAndDeleted()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            ToChannels(f)
            f.btnAvanti.PerformClick()
            Assert.Equal(13, Ui.Page(f))
            ' The first channel reads a point of type 3, address 7, register 8, with size index 1
            ' and an input scale of ±2,000,000 mapped to 0..100000; the second uses size index 2
            ' with an output range of -32768..32767.
            Ui.Run(Sub() f.btnAnaAdd.PerformClick(), handler:=Analog(Sub(io) Point(io, "level", 3, 7, 8), Sub(io) Point(io, "valve", 2, 9, 10), 1, {-2000000, 2000000, 0, 100000}))
            Ui.Run(Sub() f.btnAnaAdd.PerformClick(), handler:=Analog(Sub(io) Point(io, "temp", 2, 1, 1), Sub(io) Point(io, "heater", 2, 1, 2), 2, {-100, 100, -32768, 32767}))
            Assert.Equal({"1 level valve", "2 temp heater"}, Ui.Rows(f.UcZLINKlistAnalogiche))

            ' Modify shows the stored size and scale; the 16-bit signed range holds -32768.
            Dim shown As New List(Of Decimal)
            Ui.ClickRow(f.UcZLINKlistAnalogiche, 1)
            ' Row index 1 is temp heater; the handler renames only the output, to fan, and
            ' collects the size index, input begin, output begin and the output begin field's
            ' Minimum.
            Ui.Run(Sub() f.btnAnaModifica.PerformClick(), handler:=Function(w As Form)
                Dim io As frmINOUT = TryCast(w, frmINOUT)
                Dim s As frmScala = TryCast(w, frmScala)
                If io IsNot Nothing Then
                    If w.Text = My.Resources.analogicaOutput Then io.txtNome.Text = "fan"
                    io.btnOK.PerformClick()
                ElseIf s IsNot Nothing Then
                    shown.AddRange({s.cmbAnaSize.SelectedIndex, s.numIngressoInizioScala.Value, s.numUscitaInizioScala.Value, s.numUscitaInizioScala.Minimum})
                    s.btnOK.PerformClick()
                End If
                Return True
            End Function)
            ' A Minimum of -32768 shows that the output field for size index 2 reaches the lowest
            ' signed 16-bit value, so the stored -32768 was not clamped.
            Assert.Equal({2D, -100D, -32768D, -32768D}, shown)
            Assert.Equal({"1 level valve", "2 temp fan"}, Ui.Rows(f.UcZLINKlistAnalogiche))

            ' Row index 1 (temp fan) was last clicked; Up puts it first, Down puts it back, and
            ' Delete then removes temp fan at index 1.
            f.btnAnaSu.PerformClick()
            Assert.Equal({"1 temp fan", "2 level valve"}, Ui.Rows(f.UcZLINKlistAnalogiche))
            f.btnAnaGiu.PerformClick()
            Assert.Equal({"1 level valve", "2 temp fan"}, Ui.Rows(f.UcZLINKlistAnalogiche))
            f.btnAnaDel.PerformClick()
            Assert.Equal({"1 level valve"}, Ui.Rows(f.UcZLINKlistAnalogiche))

            ' A resource that two devices share reopens in the device it was saved on; a 16-bit
            ' unsigned value above 32767 turns into the same bits read as signed.
            f.moduliAnalogicaSrg.Add(New clsAnalogica With {.srgNome = "AIN8", .dstNome = "Channel 9", .srgMBtype = 3, .srgMBreg = 9})
            ' As in the digital test, Channel 9 is listed ahead of Channel 1 for AIN8, and the new
            ' channel is saved on Channel 1 as row index 1.
            f.moduliAnalogicaSrg.Add(New clsAnalogica With {.srgNome = "AIN8", .dstNome = "Channel 1", .srgMBtype = 3, .srgMBreg = 1})
            Ui.Run(Sub() f.btnAnaAdd.PerformClick(), handler:=Analog(
                Sub(io)
                    io.cmbTipoDispositivo.SelectedItem = "AIN8"
                    io.cmbRisorsaDispositivo.SelectedItem = "Channel 1"
                    io.btnOK.PerformClick()
                End Sub, Sub(io) Point(io, "out", 2, 1, 3), 0, {0, 40000, 0, 100}))
            ' The output is a point of type 2, address 1, register 3; the scale has size index 0
            ' and an input range of 0..40000.
            Dim reopened As Object = Nothing, signed As Decimal
            Ui.ClickRow(f.UcZLINKlistAnalogiche, 1)
            Ui.Run(Sub() f.btnAnaModifica.PerformClick(), handler:=Function(w As Form)
                Dim io As frmINOUT = TryCast(w, frmINOUT)
                Dim s As frmScala = TryCast(w, frmScala)
                If io IsNot Nothing Then
                    If w.Text = My.Resources.analogicaInput Then reopened = io.cmbRisorsaDispositivo.SelectedItem
                    io.btnOK.PerformClick()
                ElseIf s IsNot Nothing Then
                    ' Switching to size index 2 shows the stored input end 40000 read as signed 16
                    ' bits: 40000 - 65536 = -25536; Cancel closes the dialog.
                    s.cmbAnaSize.SelectedIndex = 2
                    signed = s.numIngressoFineScala.Value
                    s.btnCancel.PerformClick()
                End If
                Return True
            End Function)
            Assert.Equal("Channel 1", reopened)
            Assert.Equal(-25536D, signed)
        Finally
            Ui.Close(f)
        End Try
    End Sub
End Class
