''' <summary>
''' What frmUtilImportacion reads: the column names of the source database (config file
''' My.Resources.dbBririnoAdminPath, schema db/bd_fennerel_import.sql), each the constant's name
''' in lower case without COL_, and its messages, which are hidden texts (a.ay).
''' </summary>
Public Module modImportacion
    Public Const COL_FAM As String = "fam"
    Public Const COL_NOM As String = "nom"
    Public Const COL_NOMBRE As String = "nombre"
    Public Const COL_COD As String = "cod"
    Public Const COL_COD_CLIENTE As String = "cod_cliente"
    Public Const COL_DESCRIPCION As String = "descripcion"
    Public Const COL_FECHA As String = "fecha"
    Public Const COL_TIPO As String = "tipo"
    Public Const COL_REF_DOC As String = "ref_doc"
    Public Const COL_COD_ARTI As String = "cod_arti"
    Public Const COL_DESCRIPCION_ARTI As String = "descripcion_arti"
    Public Const COL_CANTIDAD As String = "cantidad"
    Public Const COL_PRECIO As String = "precio"
    Public Const COL_DIRECCION As String = "direccion"
    Public Const COL_CIF As String = "cif"
    Public Const COL_CODPOST As String = "codpost"
    Public Const COL_CIUDAD As String = "ciudad"
    Public Const COL_CODIGO_OBRA As String = "codigo_obra"
    Public Const COL_PROVEEDOR As String = "proveedor"
    Public Const COL_TIPO_DOCUMENTO As String = "tipo_documento"
    Public Const COL_COD_FAM As String = "cod_fam"
    Public Const COL_COD_SUBFAM As String = "cod_subfam"
    Public Const COL_COD_ARTICULO As String = "cod_articulo"
    Public Const COL_TIPOLOGIA As String = "tipologia"
    Public Const COL_COD_FACTURA As String = "cod_factura"
    Public Const COL_SERIE As String = "serie"
    Public Const COL_HORAS As String = "horas"
    Public Const COL_UNIDADES As String = "unidades"
    Public Const COL_EUROS As String = "euros"
    Public Const COL_IMPORTE As String = "importe"
    Public Const COL_FECHA_INICIO_PEDIDO As String = "fecha_inicio_pedido"
    Public Const COL_FECHA_FIN_PEDIDO As String = "fecha_fin_pedido"
    Public Const COL_OBRA As String = "obra"
    Public Const COL_REFERENCIA As String = "referencia"
    Public Const COL_CT As String = "ct"
    Public Const COL_GASTOS_GENERALES As String = "gastos_generales"
    Public Const COL_TIEMPOS_RESPUESTA As String = "tiempos_respuesta"
    Public Const COL_IVA As String = "iva"
    Public Const COL_NOTAS As String = "notas"
    Public Const COL_FECHA_CALCULO As String = "fecha_calculo"
    Public Const COL_FECHA_CURSO_COMPRA As String = "fecha_curso_compra"
    Public Const COL_FECHA_FIN_COMPRA As String = "fecha_fin_compra"
    Public Const COL_FECHA_MODIFICACION As String = "fecha_modificacion"
    Public Const COL_IMPORTACION As String = "importacion"
    Public Const COL_CLASE As String = "clase"
    Public Const COL_CATEGORIA As String = "categoria"
    Public Const COL_PRESUPUESTO As String = "presupuesto"
    Public Const COL_CONTROL As String = "control"
    Public Const COL_INDICE_VARIACION As String = "indice_variacion"

    Public ReadOnly Property OpCorrectamente As String
        Get
            Return a.ay.lgq()
        End Get
    End Property
    Public ReadOnly Property ErroringeniosaImportacionSQL As String
        Get
            Return a.ay.lgr()
        End Get
    End Property
    ''' <summary>
    ''' Follows each value of a rejected row in the HDC error file.
    ''' </summary>
    Public ReadOnly Property ErrorStringInsertaxDeImportacionSQL As String
        Get
            Return a.ay.lgs()
        End Get
    End Property
End Module

Public Class vidaConfig
    ''' <summary>
    ''' The dates the import writes, in the form the MySQL side of myDB writes them.
    ''' </summary>
    Public Const FORMATOFECHAESTANDAR As String = myConsts.ConstFormatoMySQL
End Class

Public Class cars
    Public Const [ERROR] As String = "ERROR"
End Class
