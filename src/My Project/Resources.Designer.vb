Namespace My.Resources

    ''' <summary>The strongly typed access to the program's strings and images.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EasyZLINK1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConnessoaZ() As String
            Get
                Return ResourceManager.GetString("ConnessoaZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileDef", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return ResourceManager.GetString("ErrSaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Errore() As String
            Get
                Return ResourceManager.GetString("Errore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FWAssente() As String
            Get
                Return ResourceManager.GetString("FWAssente", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FinePrg() As String
            Get
                Return ResourceManager.GetString("FinePrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HexFail() As String
            Get
                Return ResourceManager.GetString("HexFail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HexSuccess() As String
            Get
                Return ResourceManager.GetString("HexSuccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonConnessoaZ() As String
            Get
                Return ResourceManager.GetString("NonConnessoaZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonTrovatoZ() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReadErr() As String
            Get
                Return ResourceManager.GetString("ReadErr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReadOk() As String
            Get
                Return ResourceManager.GetString("ReadOk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return ResourceManager.GetString("SelLoadFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return ResourceManager.GetString("SelSaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SendErr() As String
            Get
                Return ResourceManager.GetString("SendErr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SendOk() As String
            Get
                Return ResourceManager.GetString("SendOk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StConnesso() As String
            Get
                Return ResourceManager.GetString("StConnesso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return ResourceManager.GetString("StNonConnesso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpdateFail() As String
            Get
                Return ResourceManager.GetString("UpdateFail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpdateOk() As String
            Get
                Return ResourceManager.GetString("UpdateOk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpdateWarn() As String
            Get
                Return ResourceManager.GetString("UpdateWarn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WorkDir() As String
            Get
                Return ResourceManager.GetString("WorkDir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property analogicaInput() As String
            Get
                Return ResourceManager.GetString("analogicaInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property analogicaOutput() As String
            Get
                Return ResourceManager.GetString("analogicaOutput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property analogicheFull() As String
            Get
                Return ResourceManager.GetString("analogicheFull", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bootloader() As String
            Get
                Return ResourceManager.GetString("bootloader", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bridgeMaster() As String
            Get
                Return ResourceManager.GetString("bridgeMaster", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bridgeSlave() As String
            Get
                Return ResourceManager.GetString("bridgeSlave", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property digitaliFull() As String
            Get
                Return ResourceManager.GetString("digitaliFull", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property digitaliInput() As String
            Get
                Return ResourceManager.GetString("digitaliInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property digitaliOutput() As String
            Get
                Return ResourceManager.GetString("digitaliOutput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property funzBridge() As String
            Get
                Return ResourceManager.GetString("funzBridge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property funzRemote() As String
            Get
                Return ResourceManager.GetString("funzRemote", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property remoteMaster() As String
            Get
                Return ResourceManager.GetString("remoteMaster", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property remoteSlave() As String
            Get
                Return ResourceManager.GetString("remoteSlave", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sfondo_Easy_New2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sfondo_Easy_New2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_on() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_on", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_off", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_a_Z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invia_a_Z_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property porta_su() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("porta_su", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property porta_giu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("porta_giu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modifica_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property funzionePiu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("funzionePiu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property funzioneMeno() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("funzioneMeno", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property collegamento_Z109() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("collegamento_Z109", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attrezzi() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("attrezzi", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_file_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_z_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_conf_trasp_z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_conf_trasp_z", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ConnectDigital() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ConnectDigital", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ConnectAnalog() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ConnectAnalog", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property torna_menu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("torna_menu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salva_su_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salva_su_file_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca_auto_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_auto_trasp_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remote1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remote1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bridge1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bridge1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prova_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("prova_conf_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property offline_trasp_Z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("offline_trasp_Z", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_conf_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property indietro3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("indietro3_trasp_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avanti3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("avanti3_trasp_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
