''' <summary>
''' Dialog that picks one Modbus endpoint for an analog or digital link, either typed in directly or
''' taken from a module in the caller's list. The constructor copies that list, adds each distinct
''' srgNome to cmbTipoDispositivo after an existing row 0, and applies defaults. The init* methods
''' load a stored link, and OK/Cancel hide the form so the caller can read its controls. Choosing a
''' device rebuilds cmbRisorsaDispositivo from the modules with that srgNome, and choosing a
''' resource copies that module's Modbus values into locked fields. The initing flag keeps the combo
''' handlers quiet while code changes selections.
''' </summary>
Public Class frmINOUT
    ''' <summary>
    ''' A value of 1 selects analog handling (clsAnalogica casts, setAnalogica) in the constructor
    ''' and the combo handlers, and any other value is treated as digital there.
    ''' cmbMBreqTipo_SelectedIndexChanged applies the digital rule only for 0.
    ''' </summary>
    Dim typeMode As Integer
    Dim typeSrgDst As Boolean ' vero è Source   falso è Destinazione
    ''' <summary>
    ''' Shallow copy of the caller's list. The ArrayList is new, so the dialog never adds or removes
    ''' caller entries, but the module objects are shared. Every entry must be of the type matching
    ''' typeMode, or the CType casts throw.
    ''' </summary>
    Dim moduli As ArrayList
    ''' <summary>
    ''' True while the constructor and the init* reload steps run, so the three combo
    ''' SelectedIndexChanged handlers skip their work. numMBreg_ValueChanged is not gated and runs
    ''' on every change.
    ''' </summary>
    Dim initing As Boolean = True

    ' Costruttore windows
    Public Sub New(ByVal mode As Integer, ByVal srgdst As Boolean, ByRef mods As ArrayList, ByVal m As String, ByVal pos As Point, ByVal size As Point)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.StartPosition = FormStartPosition.Manual
        ' Centres the dialog on the rectangle given by pos and size. For example, pos.X 100,
        ' size.X 800 and Width 400 give x = 100 + 200 = 300. The division yields a Double that is
        ' rounded to Integer on assignment.
        Dim x As Integer = pos.X + (size.X - Me.Width) / 2
        Dim y As Integer = pos.Y + (size.Y - Me.Height) / 2
        Me.Location = New Point(x, y)
        ' Add any initialization after the InitializeComponent() call.
        lblTitle.Text = m
        Me.Text = m
        typeMode = mode
        typeSrgDst = srgdst
        moduli = mods.Clone

        ' Row 0 must already exist in both combos here, before any module name is added. In the
        ' device combo it is the row for which setAnalogica and setDigitale show editable default
        ' Modbus fields rather than a module's values.
        cmbTipoDispositivo.SelectedIndex = 0
        cmbRisorsaDispositivo.SelectedIndex = 0

        ' The source and destination branches both add each distinct srgNome in moduli order. A
        ' stored device index therefore selects the same device only when the caller passes the
        ' list in the same order.
        If typeMode = 1 Then
            If typeSrgDst = True Then ' source
                For i As Integer = 0 To moduli.Count - 1
                    Dim app As clsAnalogica = CType(moduli(i), clsAnalogica)
                    If esisteDispositivo(app.srgNome) = False Then
                        cmbTipoDispositivo.Items.Add(app.srgNome)
                    End If
                Next
            Else
                For i As Integer = 0 To moduli.Count - 1
                    Dim app As clsAnalogica = CType(moduli(i), clsAnalogica)
                    If esisteDispositivo(app.srgNome) = False Then
                        cmbTipoDispositivo.Items.Add(app.srgNome)
                    End If
                Next
            End If
            ' Runs with initing still True, so the selection changes inside it raise no device or
            ' resource handler and the fields get row 0's defaults.
            setAnalogica()
        Else
            If typeSrgDst = True Then  ' source
                For i As Integer = 0 To moduli.Count - 1
                    Dim app As clsDigitale = CType(moduli(i), clsDigitale)
                    If esisteDispositivo(app.srgNome) = False Then
                        cmbTipoDispositivo.Items.Add(app.srgNome)
                    End If
                Next
            Else
                For i As Integer = 0 To moduli.Count - 1
                    Dim app As clsDigitale = CType(moduli(i), clsDigitale)
                    If esisteDispositivo(app.srgNome) = False Then
                        cmbTipoDispositivo.Items.Add(app.srgNome)
                    End If
                Next
            End If
            setDigitale()
        End If
        ' Fine inizializzazione
        initing = False

    End Sub

    ''' <summary>
    ''' Hide instead of Close keeps the form and its controls alive, so after ShowDialog returns the
    ''' caller can read the chosen values and the DialogResult.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub frmINOUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Linear scan comparing each existing item, row 0 included, as a String. It returns True on
    ''' the first equal entry, so a device name shared by several modules is listed once, and a name
    ''' equal to row 0's text is never added.
    ''' </summary>
    Private Function esisteDispositivo(ByRef s As String) As Boolean
        For i As Integer = 0 To cmbTipoDispositivo.Items.Count - 1
            If CType(cmbTipoDispositivo.Items(i), String) = s Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the first module whose srgNome equals the device t and whose dstNome equals the
    ''' resource r, or Nothing. When two modules share both names, only the earlier one is ever
    ''' found. Both comparisons are evaluated because And does not short-circuit.
    ''' </summary>
    Private Function ricercaModuloAnalogica(ByRef t As String, ByRef r As String) As clsAnalogica
        For i As Integer = 0 To moduli.Count - 1
            Dim app As clsAnalogica = CType(moduli(i), clsAnalogica)
            If app.srgNome = t And app.dstNome = r Then
                Return app
            End If
        Next
        Return Nothing
    End Function

    Private Function ricercaModuloDigitale(ByRef t As String, ByRef r As String) As clsDigitale
        For i As Integer = 0 To moduli.Count - 1
            Dim app As clsDigitale = CType(moduli(i), clsDigitale)
            If app.srgNome = t And app.dstNome = r Then
                Return app
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Row 0 gives editable defaults: request type index 2 and register 1. Any other row copies the
    ''' module found by device and resource name and locks request type and register, while the
    ''' address stays editable. cmbAnaSize and the bit field stay hidden in both cases.
    ''' </summary>
    Public Sub setAnalogica()
        Dim j As Integer = cmbTipoDispositivo.SelectedIndex
        Dim t As String = cmbTipoDispositivo.SelectedItem

        If j = 0 Then
            cmbRisorsaDispositivo.Visible = False
            ' modbus
            cmbMBreqTipo.SelectedIndex = 2
            numMBreg.Value = 1
            ' analogico size
            cmbAnaSize.SelectedIndex = 0

            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = True
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = True
            lblAddrDratefen.Visible = True
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            cmbAnaSize.Enabled = True
            numMBbit.Visible = False
            lblMBbit.Visible = False
        Else
            Dim k As String = cmbRisorsaDispositivo.SelectedItem
            ' The resource selection must name a module of this device so that mod1 is not
            ' Nothing. This holds when reloadRisorseAnalogica filled cmbRisorsaDispositivo from
            ' the same moduli.
            Dim mod1 As clsAnalogica = ricercaModuloAnalogica(t, k)

            cmbRisorsaDispositivo.Visible = True
            ' modbus
            cmbMBreqTipo.SelectedIndex = mod1.srgMBtype
            numMBreg.Value = mod1.srgMBreg
            ' analogico size
            cmbAnaSize.SelectedIndex = mod1.tipo

            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = False
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            lblAddrDratefen.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = False
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            cmbAnaSize.Enabled = False
            numMBbit.Visible = False
            lblMBbit.Visible = False
        End If
        ' Called directly because assigning SelectedIndex or Value raises no event when the value
        ' is unchanged, and the request type handler skips its own refresh while initing is True.
        ' This keeps lblAddrDratefen in step in every case.
        numMBreg_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same scheme as setAnalogica for digital modules. Row 0 gives editable defaults with request
    ''' type index 0 and register 1, and other rows copy and lock the module's request type and
    ''' register. The bit field is shown only when the module's request type index is 2 or higher,
    ''' and then holds the module's srgMBbit.
    ''' </summary>
    Public Sub setDigitale()
        Dim j As Integer = cmbTipoDispositivo.SelectedIndex
        Dim t As String = cmbTipoDispositivo.SelectedItem

        If j = 0 Then
            cmbRisorsaDispositivo.Visible = False
            ' modbus
            cmbMBreqTipo.SelectedIndex = 0 'coil in lettura e scrittura
            numMBreg.Value = 1
            cmbAnaSize.SelectedIndex = 0

            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = True
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = True
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            numMBbit.Visible = False
            numMBbit.Enabled = True
            lblMBbit.Visible = False
        Else
            Dim k As String = cmbRisorsaDispositivo.SelectedItem
            Dim mod1 As clsDigitale = ricercaModuloDigitale(t, k)

            cmbRisorsaDispositivo.Visible = True
            ' modbus
            cmbMBreqTipo.SelectedIndex = mod1.srgMBtype
            numMBreg.Value = mod1.srgMBreg
            cmbAnaSize.SelectedIndex = 0
            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = False
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = False
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            numMBbit.Enabled = False

            ' Indices 0 and 1 carry no bit number, so the bit field is hidden for them.
            ' cmbMBreqTipo_SelectedIndexChanged uses the same split.
            If cmbMBreqTipo.SelectedIndex < 2 Then
                numMBbit.Visible = False
                lblMBbit.Visible = False
            Else
                numMBbit.Visible = True
                lblMBbit.Visible = True
                numMBbit.Value = mod1.srgMBbit
            End If
        End If
        numMBreg_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' In digital mode, a request type index above 1 shows the bit field. In analog mode, indices 0
    ''' and 1 are refused by moving back to 2. That assignment re-enters this handler, which then
    ''' finds 2 and only refreshes the label.
    ''' </summary>
    Private Sub cmbMBreqTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMBreqTipo.SelectedIndexChanged
        If initing = False Then
            If typeMode = 0 Then
                If cmbMBreqTipo.SelectedIndex > 1 Then
                    ' bit visibile
                    numMBbit.Visible = True
                    lblMBbit.Visible = True
                Else
                    ' bit NON visibile
                    numMBbit.Visible = False
                    lblMBbit.Visible = False
                End If
            Else
                If cmbMBreqTipo.SelectedIndex < 2 Then
                    cmbMBreqTipo.SelectedIndex = 2
                End If
            End If
            numMBreg_ValueChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Callers pass c with zero-based register and bit, while modules hold the one-based values
    ''' shown in the dialog, hence the +1. For example, c.srgMBreg 9 and c.srgMBbit 0 match a module
    ''' with srgMBreg 10 and srgMBbit 1.
    ''' </summary>
    Public Function ricercaRisorsaSrgDigitale(ByRef c As clsDigitale) As Integer
        Dim app As String = ""
        ' riga restarts at 0 each time srgNome changes, and only the selected device's group can
        ' match. The result is therefore a position inside that group, which matches the order
        ' reloadRisorse* fills cmbRisorsaDispositivo. This only holds if each device's modules sit
        ' next to each other in moduli. Returns -1 when nothing matches.
        Dim riga As Integer = 0
        For i As Integer = 0 To moduli.Count - 1
            Dim m As clsDigitale = CType(moduli(i), clsDigitale)
            If app <> m.srgNome Then
                riga = 0
                app = m.srgNome
            End If
            If m.srgNome = cmbTipoDispositivo.SelectedItem And m.srgMBtype = c.srgMBtype And m.srgMBreg = c.srgMBreg + 1 And m.srgMBbit = c.srgMBbit + 1 Then
                Return riga
            End If
            riga += 1

        Next
        Return -1
    End Function

    ''' <summary>
    ''' Same search as ricercaRisorsaSrgDigitale but driven by c's destination fields. They are
    ''' still compared with the modules' srg fields, since the device list is built from srgNome
    ''' whatever the direction.
    ''' </summary>
    Public Function ricercaRisorsaDstDigitale(ByRef c As clsDigitale) As Integer
        Dim app As String = ""
        Dim riga As Integer = 0
        For i As Integer = 0 To moduli.Count - 1
            Dim m As clsDigitale = CType(moduli(i), clsDigitale)
            If app <> m.srgNome Then
                riga = 0
                app = m.srgNome
            End If
            If m.srgNome = cmbTipoDispositivo.SelectedItem And m.srgMBtype = c.dstMBtype And m.srgMBreg = c.dstMBreg + 1 And m.srgMBbit = c.dstMBbit + 1 Then
                Return riga
            End If
            riga += 1
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Analog form of the search. No bit is compared, so the first module of the selected device
    ''' with the same request type and register + 1 gives the row.
    ''' </summary>
    Public Function ricercaRisorsaSrgAnalogica(ByRef c As clsAnalogica) As Integer
        Dim app As String = ""
        Dim riga As Integer = 0
        For i As Integer = 0 To moduli.Count - 1
            Dim m As clsAnalogica = CType(moduli(i), clsAnalogica)
            If app <> m.srgNome Then
                riga = 0
                app = m.srgNome
            End If
            If m.srgNome = cmbTipoDispositivo.SelectedItem And m.srgMBtype = c.srgMBtype And m.srgMBreg = c.srgMBreg + 1 Then
                Return riga
            End If
            riga += 1
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Analog destination search, comparing c's dst request type and register + 1 with the modules'
    ''' srg fields.
    ''' </summary>
    Public Function ricercaRisorsaDstAnalogica(ByRef c As clsAnalogica) As Integer
        Dim app As String = ""
        Dim riga As Integer = 0
        For i As Integer = 0 To moduli.Count - 1
            Dim m As clsAnalogica = CType(moduli(i), clsAnalogica)
            If app <> m.srgNome Then
                riga = 0
                app = m.srgNome
            End If
            If m.srgNome = cmbTipoDispositivo.SelectedItem And m.srgMBtype = c.dstMBtype And m.srgMBreg = c.dstMBreg + 1 Then
                Return riga
            End If
            riga += 1
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Loads a stored source link. c.srgDispositivo is used directly as the device row. For row 0,
    ''' the stored request type, register and bit are copied; for any other row, the resource row is
    ''' searched instead. Address and name are copied in both cases.
    ''' </summary>
    Public Sub initDigSrg(ByRef c As clsDigitale)
        ' With initing False, this raises the device handler when the index changes, which reloads
        ' the resources and applies defaults or the first module. The lines below then overwrite
        ' those values.
        cmbTipoDispositivo.SelectedIndex = c.srgDispositivo

        If c.srgDispositivo = 0 Then
            cmbMBreqTipo.SelectedIndex = c.srgMBtype
            ' The dialog shows one-based numbers, so a stored register of 0 appears as 1.
            numMBreg.Value = c.srgMBreg + 1
            numMBbit.Value = c.srgMBbit + 1
        Else
            ' initing is raised so the SelectedIndex = 0 inside the reload does not trigger
            ' setDigitale early. It is cleared before the found row is selected, so that selection
            ' does fire the handler and loads the module's values. A resource no longer listed
            ' leaves the device's first row.
            initing = True
            reloadRisorseDigitali()
            initing = False
            Dim riga As Integer = ricercaRisorsaSrgDigitale(c)
            If riga <> -1 Then cmbRisorsaDispositivo.SelectedIndex = riga
        End If
        numMBaddr.Value = c.srgMBaddr
        txtNome.Text = c.srgNome
    End Sub

    ''' <summary>
    ''' Same steps as initDigSrg, using c's destination fields.
    ''' </summary>
    Public Sub initDigDst(ByRef c As clsDigitale)
        cmbTipoDispositivo.SelectedIndex = c.dstDispositivo

        If c.dstDispositivo = 0 Then
            cmbMBreqTipo.SelectedIndex = c.dstMBtype
            numMBreg.Value = c.dstMBreg + 1
            numMBbit.Value = c.dstMBbit + 1
        Else
            initing = True
            reloadRisorseDigitali()
            initing = False
            Dim riga As Integer = ricercaRisorsaDstDigitale(c)
            If riga <> -1 Then cmbRisorsaDispositivo.SelectedIndex = riga
        End If
        numMBaddr.Value = c.dstMBaddr
        txtNome.Text = c.dstNome
    End Sub

    ''' <summary>
    ''' Analog source load. It follows initDigSrg without a bit field.
    ''' </summary>
    Public Sub initAnaSrg(ByRef c As clsAnalogica)
        cmbTipoDispositivo.SelectedIndex = c.srgDispositivo

        If c.srgDispositivo = 0 Then
            cmbMBreqTipo.SelectedIndex = c.srgMBtype
            numMBreg.Value = c.srgMBreg + 1
        Else
            initing = True
            reloadRisorseAnalogica()
            initing = False
            Dim riga As Integer = ricercaRisorsaSrgAnalogica(c)
            If riga <> -1 Then cmbRisorsaDispositivo.SelectedIndex = riga
        End If
        numMBaddr.Value = c.srgMBaddr
        txtNome.Text = c.srgNome
    End Sub

    ''' <summary>
    ''' Analog destination load, using c's dst fields.
    ''' </summary>
    Public Sub initAnaDst(ByRef c As clsAnalogica)
        cmbTipoDispositivo.SelectedIndex = c.dstDispositivo
        If c.dstDispositivo = 0 Then
            cmbMBreqTipo.SelectedIndex = c.dstMBtype
            numMBreg.Value = c.dstMBreg + 1
        Else
            initing = True
            reloadRisorseAnalogica()
            initing = False
            Dim riga As Integer = ricercaRisorsaDstAnalogica(c)
            If riga <> -1 Then cmbRisorsaDispositivo.SelectedIndex = riga
        End If
        numMBaddr.Value = c.dstMBaddr
        txtNome.Text = c.dstNome
    End Sub

    ''' <summary>
    ''' The resource list is rebuilt before set* runs, because set* looks up the module from the
    ''' selected resource name.
    ''' </summary>
    Private Sub cmbTipoDispositivo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoDispositivo.SelectedIndexChanged
        If initing = False Then
            If typeMode = 1 Then ' analogici
                reloadRisorseAnalogica()
                setAnalogica()
            Else
                reloadRisorseDigitali()
                setDigitale()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new resource reloads that module's values into the locked fields. During reloads and
    ''' initialisation, initing blocks this.
    ''' </summary>
    Private Sub cmbRisorsaDispositivo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRisorsaDispositivo.SelectedIndexChanged
        If initing = False Then
            If typeMode = 1 Then
                setAnalogica()
            Else
                setDigitale()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only device rows above 0 have resources. For row 0 the list is left unchanged, and
    ''' setDigitale hides it. Each module with the selected srgNome adds its dstNome in moduli
    ''' order, which is the row order ricercaRisorsa* counts.
    ''' </summary>
    Private Sub reloadRisorseDigitali()
        Dim app As String = cmbTipoDispositivo.SelectedItem
        If cmbTipoDispositivo.SelectedIndex > 0 Then
            cmbRisorsaDispositivo.Items.Clear()
            For i As Integer = 0 To moduli.Count - 1
                Dim m As clsDigitale = CType(moduli(i), clsDigitale)
                If m.srgNome = app Then
                    cmbRisorsaDispositivo.Items.Add(m.dstNome)
                End If
            Next
            ' Selects the first resource so set* finds a selection. A device name comes only from
            ' a module's srgNome, so the list has at least one entry.
            cmbRisorsaDispositivo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Analog counterpart of reloadRisorseDigitali, with the same row order.
    ''' </summary>
    Private Sub reloadRisorseAnalogica()
        Dim app As String = cmbTipoDispositivo.SelectedItem
        If cmbTipoDispositivo.SelectedIndex > 0 Then
            cmbRisorsaDispositivo.Items.Clear()
            For i As Integer = 0 To moduli.Count - 1
                Dim m As clsAnalogica = CType(moduli(i), clsAnalogica)
                If m.srgNome = app Then
                    cmbRisorsaDispositivo.Items.Add(m.dstNome)
                End If
            Next
            cmbRisorsaDispositivo.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Shows the full register number in lblAddrDratefen. Request type index 2 adds 40000, index 3
    ''' adds 30000, and any other index adds index × 10000. For example, index 2 with register 5
    ''' shows 40005, index 1 with register 5 shows 10005, and index 0 shows just 5.
    ''' </summary>
    Private Sub numMBreg_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMBreg.ValueChanged
        Dim app As Integer
        If cmbMBreqTipo.SelectedIndex = 2 Then
            app = 40000
        ElseIf cmbMBreqTipo.SelectedIndex = 3 Then
            app = 30000
        Else
            app = cmbMBreqTipo.SelectedIndex * 10000
        End If
        lblAddrDratefen.Text = String.Format("{0}", app + numMBreg.Value)
    End Sub
End Class
