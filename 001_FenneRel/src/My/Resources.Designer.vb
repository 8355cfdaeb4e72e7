Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The program's own resources (My/Resources.resx): texts, and blank placeholders for its images.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FenneRel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property btn_CerrarFrm() As String
            Get
                Return ResourceManager.GetString("btn_CerrarFrm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msg_version() As String
            Get
                Return ResourceManager.GetString("msg_version", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sharpCVRed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sharpCVRed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend Const TR_n_licsenar As String = "codigo"
        Friend Const TR_n_Invitados As String = "descripcion"
        Friend Const TR_n_Remolques As String = "info"
        Friend Const TR_n_Rueda2 As String = "tara"
        Friend ReadOnly Property BT_cerrar As String
            Get
                Return a.ay.ibn()
            End Get
        End Property
        Friend ReadOnly Property CI_Close As String
            Get
                Return a.ay.ibo()
            End Get
        End Property
        Friend ReadOnly Property CI_Flag_SpainCustom As String
            Get
                Return a.ay.ibp()
            End Get
        End Property
        Friend ReadOnly Property CI_KeyClose As String
            Get
                Return a.ay.ibq()
            End Get
        End Property
        Friend ReadOnly Property CI_cerrar As String
            Get
                Return a.ay.ibr()
            End Get
        End Property
        Friend ReadOnly Property CI_cerrar_popup As String
            Get
                Return a.ay.ibs()
            End Get
        End Property
        Friend ReadOnly Property CI_database As String
            Get
                Return a.ay.ibt()
            End Get
        End Property
        Friend ReadOnly Property CI_floppy As String
            Get
                Return a.ay.ibu()
            End Get
        End Property
        Friend ReadOnly Property CI_keyboard As String
            Get
                Return a.ay.ibv()
            End Get
        End Property
        Friend ReadOnly Property CI_save As String
            Get
                Return a.ay.ibw()
            End Get
        End Property
        Friend ReadOnly Property CI_tecladomed As String
            Get
                Return a.ay.ibx()
            End Get
        End Property
        Friend ReadOnly Property CI_up As String
            Get
                Return a.ay.iby()
            End Get
        End Property
        Friend ReadOnly Property FuenteTitulos As String
            Get
                Return a.ay.ibz()
            End Get
        End Property
        Friend ReadOnly Property Fuenteiconos As String
            Get
                Return a.ay.ica()
            End Get
        End Property
        Friend ReadOnly Property L_licon As String
            Get
                Return a.ay.icb()
            End Get
        End Property
        Friend ReadOnly Property L_ltitulo As String
            Get
                Return a.ay.icc()
            End Get
        End Property
        Friend ReadOnly Property PEL_panel As String
            Get
                Return a.ay.icd()
            End Get
        End Property
        Friend ReadOnly Property TR_FichaRemolque As String
            Get
                Return a.ay.ice()
            End Get
        End Property
        Friend ReadOnly Property TX_GarreniaTextBox As String
            Get
                Return a.ay.icf()
            End Get
        End Property
        Friend ReadOnly Property TX_bsalir As String
            Get
                Return a.ay.icg()
            End Get
        End Property
        Friend ReadOnly Property TX_ltitulo As String
            Get
                Return a.ay.ich()
            End Get
        End Property
        Friend ReadOnly Property Tamano_2 As String
            Get
                Return a.ay.ici()
            End Get
        End Property
        Friend ReadOnly Property bt_aceptar As String
            Get
                Return a.ay.icj()
            End Get
        End Property
        Friend ReadOnly Property cfg_lenguaje As String
            Get
                Return a.ay.ick()
            End Get
        End Property
        Friend ReadOnly Property etidioma As String
            Get
                Return a.ay.icl()
            End Get
        End Property
        Friend ReadOnly Property txtIdioma_Name As String
            Get
                Return a.ay.icm()
            End Get
        End Property
        Friend ReadOnly Property txtcodigoCliente As String
            Get
                Return a.ay.icn()
            End Get
        End Property
        Friend ReadOnly Property txtreg5 As String
            Get
                Return a.ay.ico()
            End Get
        End Property
        Friend ReadOnly Property suma As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property Uncheck As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property cloud As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property Icono_Cancel As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property logo As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property x_2_32_32_2 As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property Minimize_2_32_32 As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property Maximize_2_32_32 As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property M As String
            Get
                Return a.ay.lvz()
            End Get
        End Property
        Friend ReadOnly Property W As String
            Get
                Return a.ay.lwa()
            End Get
        End Property
        Friend ReadOnly Property au As String
            Get
                Return a.ay.lwb()
            End Get
        End Property
        Friend ReadOnly Property X As String
            Get
                Return a.ay.lwc()
            End Get
        End Property
        Friend ReadOnly Property y As String
            Get
                Return a.ay.lwd()
            End Get
        End Property
        Friend ReadOnly Property cd As String
            Get
                Return a.ay.lwe()
            End Get
        End Property
        Friend ReadOnly Property bb As String
            Get
                Return a.ay.lwf()
            End Get
        End Property
        Friend ReadOnly Property bv As String
            Get
                Return a.ay.lwg()
            End Get
        End Property
        Friend ReadOnly Property bw As String
            Get
                Return a.ay.lwh()
            End Get
        End Property
        Friend ReadOnly Property cc As String
            Get
                Return a.ay.lwi()
            End Get
        End Property
        Friend ReadOnly Property ch As String
            Get
                Return a.ay.lwj()
            End Get
        End Property
        Friend ReadOnly Property bk As String
            Get
                Return a.ay.lwk()
            End Get
        End Property
        Friend ReadOnly Property bl As String
            Get
                Return a.ay.lwl()
            End Get
        End Property
        Friend ReadOnly Property bm As String
            Get
                Return a.ay.lwm()
            End Get
        End Property
        Friend ReadOnly Property N As String
            Get
                Return a.ay.lwn()
            End Get
        End Property
        Friend ReadOnly Property cz As String
            Get
                Return a.ay.lwo()
            End Get
        End Property
        Friend ReadOnly Property mnu_font_name As String
            Get
                Return a.ay.lwp()
            End Get
        End Property
        Friend ReadOnly Property font_name_ilerico As String
            Get
                Return a.ay.lwq()
            End Get
        End Property
        Friend ReadOnly Property font_name_evrinix As String
            Get
                Return a.ay.lwr()
            End Get
        End Property
        Friend ReadOnly Property ok80 As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        Friend ReadOnly Property exit80 As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property
        '''<summary>
        '''  The import (frmUtilImportacion): its target is the program's own database, its source
        '''  the config file shipped beside it; it writes the two error files in the current folder.
        '''</summary>
        Friend ReadOnly Property dbBririnoV6Path As String
            Get
                Return cBD.cMySqlClientAssemblyName
            End Get
        End Property
        Friend ReadOnly Property dbBririnoAdminPath As String
            Get
                Return "dbImportacion.dll"
            End Get
        End Property
        Friend ReadOnly Property trazaErroresIns As String
            Get
                Return "importacionErrores.txt"
            End Get
        End Property
        Friend ReadOnly Property dbHdCpath As String
            Get
                Return "importacionErroresHDC.txt"
            End Get
        End Property
        '''<summary>
        '''  The manual weighing screen (PickerDatos2): the plate column of table 8, an empty text, the query
        '''  that reads the saved ticket back and the export file's column and kind, as the automatic
        '''  weighing writes them (cBD); the rest are hidden texts.
        '''</summary>
        Friend ReadOnly Property param1_tablaRec As String
            Get
                Return cBD.cMatricula
            End Get
        End Property
        Friend ReadOnly Property rpt_txtCheckZero As String
            Get
                Return ""
            End Get
        End Property
        Friend ReadOnly Property _err_creando_log_err As String
            Get
                Return a.ay.mop()
            End Get
        End Property
        Friend ReadOnly Property _err_creando_prog As String
            Get
                Return a.ay.moq()
            End Get
        End Property
        Friend ReadOnly Property err_operation_module As String
            Get
                Return a.ay.mor()
            End Get
        End Property
        Friend ReadOnly Property lbl_txt_Tar_2 As String
            Get
                Return a.ay.mos()
            End Get
        End Property
        Friend ReadOnly Property mnero_recogido_creando As String
            Get
                Return a.ay.mot()
            End Get
        End Property
        Friend ReadOnly Property pck_1pesada As String
            Get
                Return cBD.cWEXIOMODE_WListForExport
            End Get
        End Property
        Friend ReadOnly Property pck_caducidad_msg As String
            Get
                Return a.ay.mov()
            End Get
        End Property
        Friend ReadOnly Property pck_caducidad_tit As String
            Get
                Return a.ay.mow()
            End Get
        End Property
        Friend ReadOnly Property pck_camLibObli_msg As String
            Get
                Return a.ay.mox()
            End Get
        End Property
        Friend ReadOnly Property pck_camLibObli_msg2 As String
            Get
                Return a.ay.moy()
            End Get
        End Property
        Friend ReadOnly Property pck_camLibObli_tit As String
            Get
                Return a.ay.moz()
            End Get
        End Property
        Friend ReadOnly Property pck_pesoMax_msg As String
            Get
                Return a.ay.mpa()
            End Get
        End Property
        Friend ReadOnly Property pck_pesoMax_tit As String
            Get
                Return a.ay.mpb()
            End Get
        End Property
        Friend ReadOnly Property pck_txtDatosVacio As String
            Get
                Return a.ay.mpc()
            End Get
        End Property
        Friend ReadOnly Property pes_1_gross As String
            Get
                Return a.ay.mpd()
            End Get
        End Property
        Friend ReadOnly Property pes_2_tare As String
            Get
                Return a.ay.mpe()
            End Get
        End Property
        Friend ReadOnly Property pes_3_1manu As String
            Get
                Return a.ay.mpf()
            End Get
        End Property
        Friend ReadOnly Property prt_camposqlparams As String
            Get
                Return cBD.cP2
            End Get
        End Property
        Friend ReadOnly Property prt_camposqlparams1p As String
            Get
                Return cBD.cP1
            End Get
        End Property
        Friend ReadOnly Property prt_errTicket As String
            Get
                Return a.ay.mpi()
            End Get
        End Property
        Friend ReadOnly Property prt_rotNameImpresora As String
            Get
                Return cBD.cWEXIOMODE_OutExport
            End Get
        End Property
        Friend ReadOnly Property resgen_worker_error As String
            Get
                Return a.ay.mpk()
            End Get
        End Property
        Friend ReadOnly Property rpt_houseNotCreate As String
            Get
                Return a.ay.mpl()
            End Get
        End Property
        Friend ReadOnly Property rpt_paramOrdenTablaPar As String
            Get
                Return cBD.cOrdenExportAuto
            End Get
        End Property
        Friend ReadOnly Property rpt_paramOrdenTablaPar2 As String
            Get
                Return cBD.cOrdenExportAuto2
            End Get
        End Property
        Friend ReadOnly Property ss_NewValue As String
            Get
                Return a.ay.mpo()
            End Get
        End Property
        Friend ReadOnly Property txtPesok_Sincro As String
            Get
                Return a.ay.mpp()
            End Get
        End Property
    End Module
End Namespace
