''' <summary>
''' A digital channel: where the bit is read (srg) and where it is written (dst). Registers and bits
''' are kept 0-based; the dialogs show them 1-based.
''' </summary>
Public Class clsDigitale
    Public tipo As Integer
    Public srgDispositivo As Integer
    Public srgNome As String = ""
    Public srgMBtype As Integer
    Public srgMBaddr As Integer
    Public srgMBreg As Integer
    Public srgMBbit As Integer
    Public dstDispositivo As Integer
    Public dstNome As String = ""
    Public dstMBtype As Integer
    Public dstMBaddr As Integer
    Public dstMBreg As Integer
    Public dstMBbit As Integer
    Public invert As Integer
    Public fault As Integer
    Public faultMode As Integer

    Public Sub New()
    End Sub

    ''' <summary>Reads the three dialogs after OK; a dialog given as Nothing leaves its fields at 0.</summary>
    Public Sub New(ByVal dlgIn As frmINOUT, ByVal dlgOut As frmINOUT, ByVal dlgOptions As frmDigitale)
        If dlgIn IsNot Nothing Then
            srgDispositivo = dlgIn.cmbTipoDispositivo.SelectedIndex
            srgNome = dlgIn.txtNome.Text
            srgMBtype = dlgIn.cmbMBreqTipo.SelectedIndex
            srgMBaddr = dlgIn.numMBaddr.Value
            srgMBreg = dlgIn.numMBreg.Value - 1
            srgMBbit = dlgIn.numMBbit.Value - 1
        End If
        If dlgOut IsNot Nothing Then
            dstDispositivo = dlgOut.cmbTipoDispositivo.SelectedIndex
            dstNome = dlgOut.txtNome.Text
            dstMBtype = dlgOut.cmbMBreqTipo.SelectedIndex
            dstMBaddr = dlgOut.numMBaddr.Value
            dstMBreg = dlgOut.numMBreg.Value - 1
            dstMBbit = dlgOut.numMBbit.Value - 1
        End If
        If dlgOptions IsNot Nothing Then
            invert = If(dlgOptions.chkInvert.Checked, 1, 0)
            faultMode = dlgOptions.cmbFaultMode.SelectedIndex
            fault = dlgOptions.cmbFault.SelectedIndex
        End If
    End Sub
End Class
