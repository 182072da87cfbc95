''' <summary>
''' An analog channel: where the value is read (srg) and where it is written (dst), with its size and
''' sign (tipo, as frmScala.cmbAnaSize) and its scale: input begin, input end, output begin, output end.
''' </summary>
Public Class clsAnalogica
    Public tipo As Integer
    Public srgDispositivo As Integer
    Public srgNome As String = ""
    Public srgMBtype As Integer
    Public srgMBaddr As Integer
    Public srgMBreg As Integer
    Public dstDispositivo As Integer
    Public dstNome As String = ""
    Public dstMBtype As Integer
    Public dstMBaddr As Integer
    Public dstMBreg As Integer
    Public scala(3) As Long
    Public fault As Long
    Public faultMode As Integer

    Public Sub New()
    End Sub

    ''' <summary>Reads the three dialogs after OK; a dialog given as Nothing leaves its fields at 0.</summary>
    Public Sub New(ByVal dlgIn As frmINOUT, ByVal dlgOut As frmINOUT, ByVal dlgOptions As frmScala)
        If dlgIn IsNot Nothing Then
            srgDispositivo = dlgIn.cmbTipoDispositivo.SelectedIndex
            srgNome = dlgIn.txtNome.Text
            srgMBtype = dlgIn.cmbMBreqTipo.SelectedIndex
            srgMBaddr = dlgIn.numMBaddr.Value
            srgMBreg = dlgIn.numMBreg.Value - 1
        End If
        If dlgOut IsNot Nothing Then
            dstDispositivo = dlgOut.cmbTipoDispositivo.SelectedIndex
            dstNome = dlgOut.txtNome.Text
            dstMBtype = dlgOut.cmbMBreqTipo.SelectedIndex
            dstMBaddr = dlgOut.numMBaddr.Value
            dstMBreg = dlgOut.numMBreg.Value - 1
        End If
        If dlgOptions IsNot Nothing Then
            tipo = dlgOptions.cmbAnaSize.SelectedIndex
            scala(0) = dlgOptions.numIngressoInizioScala.Value
            scala(1) = dlgOptions.numIngressoFineScala.Value
            scala(2) = dlgOptions.numUscitaInizioScala.Value
            scala(3) = dlgOptions.numUscitaFineScala.Value
            fault = dlgOptions.numFault.Value
            faultMode = dlgOptions.cmbFaultMode.SelectedIndex
        End If
    End Sub
End Class
