''' <summary>
''' The Form that handles the scale of the Analogic I/O
''' </summary>
''' <remarks>
''' Form that handle the scale of the analogic I/O, even the size of the register for the I/O.
''' </remarks>
Public Class frmScala
    ''' <summary>
    ''' Create a <c>frmScala</c> object.
    ''' </summary>
    ''' <param name="pos">Describes the position of the form</param>
    ''' <param name="size">Describes the size of the form</param>
    ''' <remarks>
    ''' The form is centred on the area described by <paramref name="pos"/> and <paramref name="size"/>.
    '''  </remarks>
    Public Sub New(ByVal pos As Point, ByVal size As Point)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        StartPosition = FormStartPosition.Manual 'forza mantenimento posizione

        ' The "/" gives a Double that is rounded back to Integer. For example, a caller at
        ' (100,50) sized (400,300) and a 200x100 form gives (200,150). A caller smaller than the
        ' form gives a negative offset.
        Dim x As Integer = pos.X + ((size.X - Me.Width) / 2)
        Dim y As Integer = pos.Y + ((size.Y - Me.Height) / 2)
        Location = New Point(x, y)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' The form is hidden, not disposed, so the caller can still read the controls after
        ' ShowDialog returns.
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub frmScala_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub updateAnaSize(ByVal b As Boolean)
        If cmbAnaSize.SelectedIndex = 0 Then
            ' Analogica a 16Bit senza segno
            set16u(numIngressoInizioScala, 0, b)
            set16u(numIngressoFineScala, 10000, b)
            set16u(numUscitaInizioScala, 0, b)
            set16u(numUscitaFineScala, 10000, b)
            set16u(numFault, 0, b)
        ElseIf cmbAnaSize.SelectedIndex = 1 Then  ' AnalogicaS  32 Bit con segno
            ' Analogica a 32Bit con segno
            set32s(numIngressoInizioScala, 0, b)
            set32s(numIngressoFineScala, 10000, b)
            set32s(numUscitaInizioScala, 0, b)
            set32s(numUscitaFineScala, 10000, b)
            set32s(numFault, 0, b)
        ElseIf cmbAnaSize.SelectedIndex = 2 Then 'AnalogicaS  16 Bit con segno
            ' Analogica a 16Bit con segno
            set16s(numIngressoInizioScala, 0, b)
            set16s(numIngressoFineScala, 10000, b)
            set16s(numUscitaInizioScala, 0, b)
            set16s(numUscitaFineScala, 10000, b)
            set16s(numFault, 0, b)
        ElseIf cmbAnaSize.SelectedIndex = 3 Then 'AnalogicaS  32 Bit senza segno
            ' Analogica a 32Bit senza segno
            set32s(numIngressoInizioScala, 0, b)
            set32s(numIngressoFineScala, 10000, b)
            set32s(numUscitaInizioScala, 0, b)
            set32s(numUscitaFineScala, 10000, b)
            set32s(numFault, 0, b)
        End If
    End Sub

    Private Sub set16u(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Maximum = 65535
        n.Minimum = 0
        If b Then
            n.Value = v
        End If
    End Sub

    Private Sub set16s(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        ' This must run before Maximum is lowered, or the control would clamp the value first. The
        ' 16 bits are read as signed: for example, 40000 becomes -25536.
        If n.Value > 32767 Then
            n.Minimum = -32768
            n.Value = n.Value - 65536
        End If
        n.Maximum = 32767
        n.Minimum = -32768

        If b Then
            n.Value = v
        End If
    End Sub

    Private Sub set32u(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Maximum = 4294967296
        n.Minimum = 0
        If b Then
            n.Value = v
        End If
    End Sub

    Private Sub set32s(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Maximum = 2147483647
        n.Minimum = -2147483648
        If b Then
            n.Value = v
        End If
    End Sub

    Private Sub cmbAnaSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnaSize.SelectedIndexChanged
        ' False keeps the current values, but a narrower range clamps them.
        updateAnaSize(False)
    End Sub

    ''' <summary>Initialize the form based on a clsAnalogica</summary>
    ''' <param name="c">Reference to a clsAnalogica</param>
    ''' <remarks>Initialize the form based on the classe clsAnalogica</remarks>
    Public Sub init(ByRef c As clsAnalogica)
        ' Setting SelectedIndex fires SelectedIndexChanged only if the index changes, so the
        ' ranges are applied again explicitly before the values are written.
        cmbAnaSize.SelectedIndex = c.tipo
        updateAnaSize(False)
        If c.tipo = DataTypeRegister.Signed16Bit Or c.tipo = DataTypeRegister.Signed32Bit Then
            'casi da convertire in negativo
            If c.scala(0) > 2147483647 Then
                ' This stores a raw unsigned 32-bit value back into c.scala as a signed value, for
                ' example 4294967295 becomes -1.
                c.scala(0) = 0 - (4294967296 - c.scala(0))
            End If
            If c.scala(1) > 2147483647 Then
                c.scala(1) = 0 - (4294967296 - c.scala(1))
            End If
            If c.scala(2) > 2147483647 Then
                c.scala(2) = 0 - (4294967296 - c.scala(2))
            End If
            If c.scala(3) > 2147483647 Then
                c.scala(3) = 0 - (4294967296 - c.scala(3))
            End If
        End If

        ' NumericUpDown throws if Value falls outside Minimum..Maximum, so these rely on the
        ' ranges set above. Only the fault value below is guarded.
        numIngressoInizioScala.Value = c.scala(0)
        numIngressoFineScala.Value = c.scala(1)
        numUscitaInizioScala.Value = c.scala(2)
        numUscitaFineScala.Value = c.scala(3)
        Try
            numFault.Value = c.fault
        Catch ex As Exception
            ' A fault value that does not fit the current range falls back to 0.
            numFault.Value = 0
        End Try
        cmbFaultMode.SelectedIndex = c.faultMode
    End Sub

    Private Sub cmbFaultMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFaultMode.SelectedIndexChanged
        ' Index 0 hides the fault value, which is still kept in numFault.
        If cmbFaultMode.SelectedIndex = 0 Then
            numFault.Visible = False
            lblFaultValue.Visible = False
        Else
            numFault.Visible = True
            lblFaultValue.Visible = True
        End If
    End Sub

    ''' <summary>Initialize the form based on default values</summary>
    ''' <remarks>
    ''' Initialize the form based on default values of 16 bit unsigned Analog  
    ''' </remarks>
    Public Sub initNew()
        cmbAnaSize.SelectedIndex = 0
        ' True writes the defaults, 0 to 10000 and fault 0.
        updateAnaSize(True)
        cmbFaultMode.SelectedIndex = 0
    End Sub
End Class
