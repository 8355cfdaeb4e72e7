''' <summary>
''' Table indexes and column names of bd_fennerel (db/bd_fennerel.sql and the config file that
''' myDB reads, MySqlClient.dll) as the record screens name them, and the font size keys, icon
''' glyphs and translation keys they pass on: a glyph or key that nothing here shows is a hidden
''' text (a.ay).
''' </summary>
Public Class db
    Public Class tablas
        ''' <summary>
        ''' The driver screen finds its relation by id in this table and picks it there: table 13.
        ''' </summary>
        Public Const Conductor As Integer = 13
    End Class
    Public Class conductor
        Public Const strCodigo As String = "codigo"
        Public Const strNombre As String = "descripcion"
        Public Const strNIF As String = "nif"
        Public Const strdireccion As String = "direccion"
        Public Const cp As String = "cp"
        Public Const strPoblacion As String = "poblacion"
        Public Const Telefono1 As String = "telefono1"
        Public Const Telefono2 As String = "telefono2"
        Public Const strMail As String = "mail"
        Public Const strGrupo As String = "grupo"
        Public Const txt1 As String = "txt1"
        Public Const txt2 As String = "txt2"
        Public Const txt3 As String = "txt3"
        Public Const txt4 As String = "txt4"
        Public Const txt5 As String = "txt5"
        Public Const cId As String = "groupid"
    End Class
End Class

Public Class Class1
    Public Const tabla As String = cBD.cMySqlClientAssemblyName
    Public Const campModi As String = "id"
    Public Const campDesc As String = "descripcion"
    Public Const campEmail As String = "email"
    Public Const campWeb As String = "web"
    Public Const campNif As String = "nif"
    Public Const campEuro As String = "euro"
    Public Const campDolar As String = "dolar"
    Public Const campLibra As String = "libra"
    Public Const campFranco As String = "franco"
    Public Const campLiteral As String = "literal"
    Public Const campAlfa As String = "alfa"
    Public Const campPais As String = "pais"
    Public Const campIva As String = "iva"
    Public Const campUrl As String = "url"
    Public Const campIdLookupT11 As String = "groupid"
    Public Const campIcono As String = "icono"
    Public Shared ReadOnly consEmpre3 As String = a.ay.hzs()
    Public Shared ReadOnly consEmpre4 As String = a.ay.hzt()
    Public Shared ReadOnly idm_check As String = a.ay.hzu()
    Public Shared ReadOnly idm_close As String = a.ay.hzv()
    Public Shared ReadOnly idm_directorio As String = a.ay.hzw()
    Public Shared ReadOnly idm_down As String = a.ay.hzx()
    Public Shared ReadOnly idm_restablecer As String = a.ay.hzy()
    Public Shared ReadOnly iconoMID_settings As String = a.ay.hzz()
End Class

Public Class DB_PLACES
    Public Const IDGROUP As String = "codigo"
    Public Const NAME As String = "descripcion"
    Public Const INFO As String = "complementario"
    Public Const IDS As String = "groupid"
End Class

Public Class tt
    Public Class GE
        Public Const t1 As String = "descripcion"
        Public Const t201 As String = "direccion"
        Public Const t3 As String = "poblacion"
        Public Const t4 As String = "telefono1"
        Public Const t196 As String = "telefono2"
        Public Const t6 As String = "txt1"
        Public Const t7 As String = "txt2"
        Public Const t8 As String = "txt3"
        Public Const t9 As String = "txt4"
        Public Const t2 As String = "txt5"
    End Class
    Public Class Rs
        Public Const PK As String = "groupid"
    End Class
    Public Class dk
        Public Const dxt As String = "codigo"
    End Class
End Class

Public Class Tablas
    Public Class TMaterials
        Public Const _codigo As String = "codigo"
        Public Const _descripcion As String = "descripcion"
        Public Const _Contador As String = "m3"
    End Class
    Public Class TGlobal
        Public Const _SIZE_GENERAL As String = p_con._fcl_Size_Font_Normal_
    End Class
End Class

Public Module cst_deutors
    Public Const cst_deutors_nif As String = "codigo"
    Public Const cst_deutors_nom As String = "descripcion"
    Public Const cst_deutors_relations As String = "groupid"
End Module

Public Class key
    Public Const fuente_titulo As String = p_con._fcl_Size_Font_Titel_
    Public Shared ReadOnly icokey_cancelar As String = a.ay.iaa()
    Public Shared ReadOnly icokey_codtar As String = a.ay.iab()
    Public Shared ReadOnly icokey_ok As String = a.ay.iac()
    Public Shared ReadOnly icokey_searchrel As String = a.ay.iad()
    Public Shared ReadOnly icokey_tarjetav As String = a.ay.iae()
End Class

Public Class lang
    Public Shared ReadOnly TempcargaCON As String = a.ay.iaf()
    Public Shared ReadOnly TempcargaEST As String = a.ay.iag()
    Public Shared ReadOnly TempcargaIDC As String = a.ay.iah()
    Public Shared ReadOnly TempcargaSEC As String = a.ay.iai()
    Public Shared ReadOnly abrirform As String = a.ay.jny()
    Public Shared ReadOnly agregarelem As String = a.ay.jnz()
    Public Shared ReadOnly conEni As String = a.ay.joa()
    Public Shared ReadOnly dashes As String = a.ay.job()
    Public Shared ReadOnly dtktp As String = a.ay.joc()
    Public Shared ReadOnly errabfilere As String = a.ay.jod()
    Public Shared ReadOnly fuente As String = a.ay.joe()
    Public Shared ReadOnly guardar As String = a.ay.jof()
    Public Shared ReadOnly pagina As String = a.ay.jog()
    Public Shared ReadOnly propiedades As String = a.ay.joh()
    Public Shared ReadOnly reenumer As String = a.ay.joi()
    Public Shared ReadOnly salid_old As String = a.ay.joj()
    Public Shared ReadOnly salir As String = a.ay.jok()
    Public Shared ReadOnly seleccionado As String = a.ay.jol()
    Public Shared ReadOnly selectt As String = a.ay.jom()
    Public Shared ReadOnly setpagA4 As String = a.ay.jon()
    Public Shared ReadOnly setpagA5 As String = a.ay.joo()
    Public Shared ReadOnly setpagtkt As String = a.ay.jop()
    Public Shared ReadOnly sgc As String = a.ay.joq()
    Public Shared ReadOnly sretfile As String = a.ay.jor()
    Public Shared ReadOnly tabtquet As String = a.ay.jos()
    Public Shared ReadOnly tikeditando As String = a.ay.jot()
    Public Shared ReadOnly tikejemp As String = a.ay.jou()
    Public Shared ReadOnly tiquet As String = a.ay.jov()
    Public Shared ReadOnly tquet As String = a.ay.jow()
    Public Const dtkdx As String = "*.tkd|*.tkd"
    Public Const tkd As String = ".tkd"
End Class

Public Class iconos
    Public Shared ReadOnly BasclasAlmacen_CancelarCambiosMini As String = a.ay.iaj()
    Public Shared ReadOnly BasclasAlmacen_GuardarCambiosMini As String = a.ay.iak()
    Public Shared ReadOnly SO_Filtrarmini As String = a.ay.ial()
    Public Shared ReadOnly SO_Pizarra As String = a.ay.iam()
    Public Shared ReadOnly SO_Teclado As String = a.ay.ian()
End Class

Public Class ico
    Public Shared ReadOnly Entidades As String = a.ay.iao()
    Public Shared ReadOnly btADDTransportistas As String = a.ay.iap()
    Public Shared ReadOnly btCANCELAR As String = a.ay.iaq()
    Public Shared ReadOnly btOK As String = a.ay.iar()
    Public Shared ReadOnly transportista As String = a.ay.ias()
    Public Shared ReadOnly usuario As String = a.ay.iat()
End Class

Public Class fonts
    Public Const DefaultSize As String = p_con._fcl_Size_Font_Normal_
End Class

Public Class es
    Public Shared ReadOnly Detalle As String = a.ay.iau()
End Class

Public Class textos
    Public Shared ReadOnly Dialogos_FichaPesada As String = a.ay.iav()
    Public Shared ReadOnly frmPicker_Tipo_Relacion As String = a.ay.iaw()
End Class

Public Class EnuIconos
    Public Shared ReadOnly bpicon As String = a.ay.iax()
End Class

Public Class eIcon
    Public Shared ReadOnly ArrowDown As String = a.ay.iay()
    Public Shared ReadOnly cancel As String = a.ay.iaz()
    Public Shared ReadOnly ok As String = a.ay.iba()
End Class

Public Class eFont
    Public Const small As String = p_con._fcl_Size_Font_small_
    Public Const title As String = p_con._fcl_Size_Font_Titel_
End Class

Public Class Traduccion
    Public Shared ReadOnly dat_Seleccionar_Ruta As String = a.ay.ibb()
End Class

Public Class ap
    Public Class IconChars
        Public Shared ReadOnly accept_ As String = a.ay.ibc()
        Public Shared ReadOnly coins_ As String = a.ay.ibd()
        Public Shared ReadOnly edit_ As String = a.ay.ibe()
        Public Shared ReadOnly times_ As String = a.ay.ibf()
    End Class
End Class

Public Module fichaLugarTextos
    Public ReadOnly font_icons_basico As String = a.ay.ibg()
    Public ReadOnly icono_blank As String = a.ay.ibh()
    Public ReadOnly icono_close As String = a.ay.ibi()
    Public ReadOnly icono_lugar As String = a.ay.ibj()
    Public ReadOnly icono_save As String = a.ay.ibk()
    Public ReadOnly XML_WORDS As String = a.ay.ibl()
    Public ReadOnly ID_SELECT_PLACE As String = a.ay.ibm()
End Module

''' <summary>
''' The driver-of-weighing-type screen moves down by half of this height when a row is loaded.
''' </summary>
Public Module relacionalturas
    Public altura As Integer = 0
End Module

''' <summary>
''' While 0, the company screen's next ticket number is only handed back in lreg, not written.
''' </summary>
Public Module varGlobal
    Public NumFormEnUso As Integer = 0
End Module
