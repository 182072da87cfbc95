Imports System.Threading
Imports System.IO.Ports
Imports Controlli

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A class-level Dim is Private. The string is Nothing until assigned.
    ''' </summary>
    Dim cult As String    'variabile contenente la lingua per la gestione delle traduzioni

    ''' <summary>
    ''' Defaults to 0, the value the comment lists for the utility case, until something assigns 1.
    ''' </summary>
    Private mode As Int32    'mode 0 = da utility    ' mode 1 = from easyz
    ''' <summary>
    ''' Starts False when the form is created.
    ''' </summary>
    Private flag_test_configurazione As Boolean  'per segnalare che sta facendo il test configurazione
#Region "Dichiarazioni"

    ''' <summary>
    ''' The only Public field among these declarations, so other classes can set it. It is Nothing
    ''' until they or this form assign it.
    ''' </summary>
    Public inifile As String


    ' gestione del wizard

    ' ricerca automatica
    Private ricautComs() As String    ' vettore contenente le COM da testare
    ''' <summary>
    ''' Position in ricautComs, so it must stay below ricautComs.Length. The array is Nothing until
    ''' filled, so an empty or unset list leaves no valid position at all.
    ''' </summary>
    Private ricautIndCom As Integer    ' indice sulla COM in test
    ''' <summary>
    ''' Holds a list position, not a rate. 0 is the first entry, and any value at or past the item
    ''' count is out of range.
    ''' </summary>
    Private ricautBaud As Integer    ' indice su cmbBaud sul baud in test
    ''' <summary>
    ''' If this index is ever cast to System.IO.Ports.Parity, the list must keep the enum order None
    ''' 0, Odd 1, Even 2, Mark 3, Space 4. Otherwise index 1 would select a different parity from
    ''' the one shown.
    ''' </summary>
    Private ricautParity As Integer    ' indice su cmbParity sulla parita in test
    ''' <summary>
    ''' Starts at 0 until assigned. In Modbus RTU, 0 is the broadcast address that no slave answers,
    ''' and unit addresses run from 1 to 247.
    ''' </summary>
    Private ricautAddr As Int32    ' indirizzo in test

    'digitali

    'analogiche



    Private fw As Int32

    Private numDigitali As Int32
    Private numAnalogiche As Int32

#End Region

#Region "Programmazione Bootloader"

    'Lines of Hex
    Private hexImage As New HexImage
    'Object supporting serial communications
    Private serialCommProc As SerialCommandProcessor

    'Length of the application
    Private appLength As UInt32
    'Index of the currently deleting sector
    Private deletingReg As UInt32
    'Index of the currently programming line
    Private thisReg As UInt32
    'Indices used during programming and verification
    Private counter As Int32
    'Files for the application image

    'Declare variables
    Dim barvalue As Int32
    Dim fileOk As Boolean
    Dim updateBLon As Boolean

#End Region

    ' PER CONSERVARE L'ORDINE

    ' SE ABILITARE JUMPCMBFUNZ

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
