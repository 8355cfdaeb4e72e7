''' <summary>
''' Names and keys myEstilo uses: the size keys, font files, styles file, translation folder
''' and XML node names. Icon glyphs and messages are hidden texts.
''' </summary>
Public Module p_con
    Public Const _fcl_Size_Font_small_ As String = "small"
    Public Const _fcl_Size_Font_Mini_ As String = "mini"
    Public Const _fcl_Size_Font_Normal_ As String = "normal"
    Public Const _fcl_Size_Font_Medium_ As String = "medium"
    Public Const _fcl_Size_Font_Big_ As String = "big"
    Public Const _fcl_Size_Font_Titel_ As String = "titel"
    Public Const _fcl_Size_Font_Header_ As String = "header"
    Public Const _fcl_Size_Font_Regular_ As String = "regular"
    Public Const _fcl_resource_AlarmClock_Font_ As String = "Fuentes\AlarmClock.ttf"
    Public Const _fcl_resource_EndoMicondriaDemo_Font_ As String = "Fuentes\EndoMicondriaDemo.ttf"
    Public Const _fcl_Temp_Text_area_height_size_ As String = "Ajf"
    Public Const _fcl_Strin_Path_Estilos_ As String = "\estilos.txt"
    Public Const _fcl_Const_Path_Estilos_Traduccion_ As String = "\idiomas\"
    Public Const _fcl_Path_Separator As String = "\"
    Public Const _fcl_Const_Path_Estilos_Extensio_Xml_ As String = ".xml"
    Public Const _fcl_Const_Node_Text_Only_ As String = "Texto"
    Public Const _fcl_Const_Propertie_Name_Only_ As String = "nombre"
    Public Const _fcl_Const_Namer_Positive_ As String = "Positive"
    Public Const _fcl_Const_Namer_Negative_ As String = "Negative"
    Public ReadOnly _fcl_Propertie_IconAcion_ As String = a.ay.hic()
    Public ReadOnly _fcl_Propertie_IconContract_ As String = a.ay.hid()
    Public ReadOnly _fcl_Propertie_IconPositive_ As String = a.ay.hie()
    Public ReadOnly _fcl_Propertie_iconNegative_ As String = a.ay.hif()
    Public ReadOnly _fcl_Propertie_ImageKeyClose_ As String = a.ay.hig()
    Public ReadOnly _fcl_Propertie_ImageKeyDeleteAll_ As String = a.ay.hih()
    Public ReadOnly _fcl_Propertie_ImageKeyDelete_ As String = a.ay.hii()
    Public ReadOnly _fcl_Propertie_ImageKeyMayus_ As String = a.ay.hij()
    Public ReadOnly _fcl_Propertie_ImageKeyboard_ As String = a.ay.hik()
    Public ReadOnly _fcl_Message_text_Save_Lenguage_ As String = a.ay.hil()
    Public ReadOnly _fcl_Message_text_Save_Lenguage_Title_ As String = a.ay.him()
End Module
