' Keeps the program's shared settings objects as module fields and moves them to and from a
' line-based text file in the application folder. leerConfiguracion reads one settings group per
' line, in the order grabarConfiguracion writes them, and parses each group in its own Try, so a
' damaged line leaves that group at its defaults while the following lines still load.
' updateSystem then advances versionSistema, taken from that file, up to versionActual and runs
' the database steps numbered along the way. The remaining code applies colour themes to controls,
' sends mail with the stored account, translates texts and handles crew and working-day settings.
Imports FenneRel
Imports System.IO
Imports System.Net.Mail

Namespace Global.b
    Module Globales
        ''' <summary>
        ''' Upper bound of updateSystem's loop and the number grabarConfiguracion stores as the
        ''' version. The loop runs while versionSistema is below it, so with 702 the last Case that
        ''' can be reached is 701; a step numbered 702 would run only once this constant is 703 or
        ''' more.
        ''' </summary>
        Public Const versionActual As Integer = 702
        Public pathTemplates As String
        ''' <summary>
        ''' Read from the sixth config line by leerConfiguracion and raised in place by
        ''' updateSystem. It stays at 0 when the file or that line is missing or not a number, and
        ''' updateSystem then walks up from 0 and passes every Case from 99 to 701.
        ''' </summary>
        Public versionSistema As Integer
        Public pis As mypis
        Public log As New mySuperLog()
        ''' <summary>
        ''' Nothing until assigned. Every updateSystem statement goes through dbsqlite.tablas(0), so
        ''' while this is Nothing each call throws inside its own Try and the step does nothing,
        ''' while the version counter still moves on.
        ''' </summary>
        Public dbsqlite As myDB = Nothing
        Public isbn As String = a.ay.das()
        ''' <summary>
        ''' A second set of twelve row flags, saved and read on its own line in an order that
        ''' differs from configuracion's line, so that order has to change in leerConfiguracion and
        ''' grabarConfiguracion together.
        ''' </summary>
        Public matchRefrech As New MatchsColors()
        ''' <summary>
        ''' Holds the twelve row flags of the first config line, and maximoTriples from the line
        ''' after the lights flag.
        ''' </summary>
        Public configuracion As New Master()
        ''' <summary>
        ''' Folder names filled by loadColeccionstemplates.
        ''' </summary>
        Public coleccionesplantillas As New List(Of String)()
        ''' <summary>
        ''' Main export target, saved as Ruta, RutaEquipos and Portable on one config line.
        ''' </summary>
        Public exportacion As New RutaExport()
        ''' <summary>
        ''' Second export target, saved as Ruta and RutaEquipos only; leerConfiguracion resets its
        ''' Portable to False on every load.
        ''' </summary>
        Public exportacionTriples As New RutaExport()
        ''' <summary>
        ''' Built when the module is first used, from the application folder joined with a.ay.dsk().
        ''' </summary>
        Public boards As New myBoards(My.Application.Info.DirectoryPath & a.ay.dsk())
        ''' <summary>
        ''' Column order, read from the second config line as one digit per column.
        ''' </summary>
        Public ordenColumnas As New ColumnasConfig()
        ''' <summary>
        ''' Account and switches used by sendGmail; loaded from and saved to one config line.
        ''' </summary>
        Public correo As New CorreoConfig()
        ''' <summary>
        ''' Display layout values plus modoNodo. modoNodo is not part of the saved line, and
        ''' updateSystem's guarded steps run only when it is above 1.
        ''' </summary>
        Public configuracionScript As New ScriptConfig()
        ''' <summary>
        ''' Only activar is stored, as the first field of its own config line.
        ''' </summary>
        Public usarLuces As New ConfigLuces()
        ''' <summary>
        ''' Four exporters, each built with its own index 0 to 3, so rutas(i) was constructed with
        ''' i.
        ''' </summary>
        Public rutas() As ioFileExport = {New ioFileExport(0), New ioFileExport(1), New ioFileExport(2), New ioFileExport(3)}
        ''' <summary>
        ''' Reading My.Forms.frmMain here creates that form's default instance if none exists yet,
        ''' at the moment the module is first touched. The three fonts start as that same Font
        ''' object; leerConfiguracion replaces them with new fonts of the same family at the sizes
        ''' from the colour line.
        ''' </summary>
        Public fontGeneral As Font = My.Forms.frmMain.Font
        Public fontCambio As Font = My.Forms.frmMain.Font
        Public fontGrande As Font = My.Forms.frmMain.Font
        ''' <summary>
        ''' Palette that modificacionFormulario applies; loaded from the colour line, changed by
        ''' loadTema and written back by grabarConfiguracion.
        ''' </summary>
        Public ColorDefecto As New ColorConfig()
        Public templates As String() = {a.ay.dsl(), a.ay.dsm(), a.ay.dsn(), a.ay.dso(), a.ay.dsp(), a.ay.dsq(), a.ay.dsr(), a.ay.dss(), a.ay.dst(), a.ay.dsu(), a.ay.dsv(), a.ay.dsw(), a.ay.dsx(), a.ay.dsy(), a.ay.dsz(), a.ay.dta(), a.ay.dtb(), a.ay.dtc(), a.ay.dtd()}
        ''' <summary>
        ''' Its constructor loads the translation file at once, while the module initialises.
        ''' </summary>
        Public traducciones As New TablaTraducciones()
        ''' <summary>
        ''' Crew settings, kept on one config line.
        ''' </summary>
        Public cuadrillas As New Crews()
        ''' <summary>
        ''' Working-day start and channels, kept on the last config line.
        ''' </summary>
        Public jornada As New JornadaConfig()
        Public Toast As New garreniaToast()
        ''' <summary>
        ''' Folder of the translation files under idiomas (myEstilo.CargarTraducciones).
        ''' </summary>
        Public Propertie_ChildNodeCulture_ As String = "es"
        Public Pantalla As New PantallaConfig()
        Public ImpresoraAlternativa As New ImpresoraConfig()
        Public ImpresoraNoMemo As New ImpresoraConfig()

        ''' <summary>
        ''' Reads the file in fixed line order: row flags, column digits, script values, lights,
        ''' maximoTriples, version, export, triples export, mail, colours, match flags, one line
        ''' that is only passed over, crews, working day. Each group calls ReadLine first, so a
        ''' group that fails after its read still leaves the next group on its own line.
        ''' </summary>
        Public Sub leerConfiguracion()
            Try
                ' The reader fails when the file does not exist; the outer Catch then ends the
                ' whole load, every object keeps its defaults and versionSistema stays 0.
                Dim fs As New StreamReader(My.Application.Info.DirectoryPath & a.ay.dte())
                ' On an empty file ReadLine returns Nothing; If turns that into an empty array,
                ' and the first index then throws, so the flags keep their defaults instead of the
                ' load stopping.
                Dim caracteres As Char() = If(fs.ReadLine(), String.Empty).ToCharArray()
                Try
                    With configuracion
                        ' A flag is True when its single character, as a string, contains
                        ' a.ay.dbc(), the value grabarConfiguracion writes for True. A line
                        ' shorter than twelve characters sets the flags it has and leaves the rest
                        ' unchanged, because the index error ends the With block at that point.
                        .Table_RowEmpresa = caracteres(0).ToString().Contains(a.ay.dbc())
                        .Table_RowTipoPesada = caracteres(1).ToString().Contains(a.ay.dbc())
                        .Table_RowCliPro = caracteres(2).ToString().Contains(a.ay.dbc())
                        .Table_RowProducto = caracteres(3).ToString().Contains(a.ay.dbc())
                        .Table_RowTransportista = caracteres(4).ToString().Contains(a.ay.dbc())
                        .Table_RowConductor = caracteres(5).ToString().Contains(a.ay.dbc())
                        .Table_RowOrigen = caracteres(6).ToString().Contains(a.ay.dbc())
                        .Table_RowDestino = caracteres(7).ToString().Contains(a.ay.dbc())
                        .Table_RowTextoLibre = caracteres(8).ToString().Contains(a.ay.dbc())
                        .Table_RowRemolque = caracteres(9).ToString().Contains(a.ay.dbc())
                        .Table_RowContenedor = caracteres(10).ToString().Contains(a.ay.dbc())
                        .Table_RowSerie = caracteres(11).ToString().Contains(a.ay.dbc())
                    End With
                Catch ex As Exception
                End Try
                Try
                    ' At end of file ReadLine returns Nothing, ToCharArray throws, and the columns
                    ' keep their current values.
                    caracteres = fs.ReadLine().ToCharArray()
                    With ordenColumnas
                        ' Each column is one character parsed as a digit, so only values 0 to 9
                        ' round-trip. If Columna10 is 12, the line holds "12" there and is read
                        ' back as Columna10 = 1 and Columna11 = 2, with every later column shifted
                        ' by one.
                        .Columna1 = Integer.Parse(caracteres(0).ToString())
                        .Columna2 = Integer.Parse(caracteres(1).ToString())
                        .Columna3 = Integer.Parse(caracteres(2).ToString())
                        .Columna4 = Integer.Parse(caracteres(3).ToString())
                        .Columna5 = Integer.Parse(caracteres(4).ToString())
                        .Columna6 = Integer.Parse(caracteres(5).ToString())
                        .Columna7 = Integer.Parse(caracteres(6).ToString())
                        .Columna8 = Integer.Parse(caracteres(7).ToString())
                        .Columna9 = Integer.Parse(caracteres(8).ToString())
                        .Columna10 = Integer.Parse(caracteres(9).ToString())
                        .Columna11 = Integer.Parse(caracteres(10).ToString())
                        .Columna12 = Integer.Parse(caracteres(11).ToString())
                        .Columna13 = Integer.Parse(caracteres(12).ToString())
                        .Columna14 = Integer.Parse(caracteres(13).ToString())
                        .Columna15 = Integer.Parse(caracteres(14).ToString())
                    End With
                Catch ex As Exception
                End Try
                Try
                    ' All 45 fields share one Try, so a value that does not parse stops the block
                    ' there: the fields before it are loaded and the rest keep what they had. If
                    ' valores(12) is not a number, DistanciaX through itemNLuzHistoriaBoleras are
                    ' set and everything from VelocidadCuentaAtras on stays as it was.
                    Dim valores As String() = fs.ReadLine().Split(";"c)
                    With configuracionScript
                        ' Indexes 0 to 44 must match the order in which grabarConfiguracion joins
                        ' the fields. A ';' inside a text or path field, such as direccionChat or
                        ' rutaLogo, splits it and shifts every later index.
                        .DistanciaX = Integer.Parse(valores(0))
                        .DistanciaY = Integer.Parse(valores(1))
                        ' Parsing and turning the value back into text keeps puertoChat a whole
                        ' number; a non-numeric port stops the rest of this line from loading.
                        .puertoChat = CStr(Integer.Parse(valores(2)))
                        .direccionChat = valores(3)
                        .anchoColumna = CInt(valores(4))
                        .textoPie = valores(5)
                        .altoFila = Integer.Parse(valores(6))
                        .margen = Integer.Parse(valores(7))
                        .itemNLuzTablaBoleras = Integer.Parse(valores(8))
                        .itemNLuzTablaOste = Integer.Parse(valores(9))
                        .itemNLuzTablaPiramide = Integer.Parse(valores(10))
                        .itemNLuzHistoriaBoleras = Integer.Parse(valores(11))
                        ' Double.Parse here and ToString in grabarConfiguracion both use the
                        ' current culture, so the value round-trips under the same regional
                        ' settings; under a different decimal separator it can read differently or
                        ' stop the block here.
                        .VelocidadCuentaAtras = Double.Parse(valores(12))
                        .DistanciaEntreCuentas = Integer.Parse(valores(13))
                        .itemNLuzHistoriaOste = Integer.Parse(valores(14))
                        .itemNLuzDescanso = Integer.Parse(valores(15))
                        .numeroConversos = Integer.Parse(valores(16))
                        .maximoSaques = Integer.Parse(valores(17))
                        .distanciaSlotPlayer = Integer.Parse(valores(18))
                        .listaScriptNumero = Integer.Parse(valores(19))
                        .ListaScriptDesplazamiento = Integer.Parse(valores(20))
                        .textoDescanso = valores(21)
                        .distanciaBockListaBoleras = Integer.Parse(valores(22))
                        .distanciaEntreListas = Integer.Parse(valores(23))
                        .listaScriptFirstBoleraFixture = Integer.Parse(valores(24))
                        .rutaLogo = valores(25)
                        .rutaFondo = valores(26)
                        ' From here on, boolean fields use the same test as the flag lines: True
                        ' only when the field contains a.ay.dbc(), which Num_Str writes for True.
                        .Cono1 = valores(27).Contains(a.ay.dbc())
                        .Extension1 = valores(28).Contains(a.ay.dbc())
                        .Cono2 = valores(29).Contains(a.ay.dbc())
                        .Extension2 = valores(30).Contains(a.ay.dbc())
                        .ItemNlucResultados = valores(31).Contains(a.ay.dbc())
                        .ItemNlucBoleras = valores(32).Contains(a.ay.dbc())
                        .GLBDesplazamiento = Integer.Parse(valores(33))
                        .ItemNlucExtensionOpenClose = valores(34).Contains(a.ay.dbc())
                        .ItemNlucExtensionOpenCloseVertical = valores(35).Contains(a.ay.dbc())
                        .ListaScriptPosColumnaBoleraFixture = CInt(valores(36))
                        .ItemNluzTableauExtension = valores(37).Contains(a.ay.dbc())
                        .ItemNlucTableauInvertido = valores(38).Contains(a.ay.dbc())
                        .MostrarSets = valores(39).Contains(a.ay.dbc())
                        .MostrarCuentaAtras = valores(40).Contains(a.ay.dbc())
                        .MostrarHistorial = valores(41).Contains(a.ay.dbc())
                        .ListaScriptMaximasBoleras = Integer.Parse(valores(42))
                        .PosCuadrosX = valores(43).Contains(a.ay.dbc())
                        .PosCuadrosY = valores(44).Contains(a.ay.dbc())
                    End With
                Catch ex As Exception
                End Try
                Try
                    ' Only the first field is used. This Try also covers the maximoTriples line,
                    ' so if this line cannot be read, maximoTriples is not read either.
                    Dim bx As String() = fs.ReadLine().Split(";"c)
                    With usarLuces
                        .activar = bx(0).Contains(a.ay.dbc())
                    End With
                    ' A non-numeric value leaves maximoTriples at its default of -1, with the
                    ' lights flag already set.
                    configuracion.maximoTriples = Integer.Parse(fs.ReadLine())
                Catch ex As Exception
                End Try
                Try
                    ' A missing or non-numeric line leaves versionSistema as it was, 0 on a first
                    ' load, which makes updateSystem pass every step.
                    versionSistema = Integer.Parse(fs.ReadLine())
                Catch ex As Exception
                End Try
                Try
                    Dim dy As String() = fs.ReadLine().Split(";"c)
                    ' Its own Try, so a short export line still lets the triples line below be
                    ' read.
                    Try
                        ' ElementAt past the end throws, so a line with two fields sets Ruta and
                        ' RutaEquipos and leaves Portable unchanged.
                        exportacion.Ruta = dy.ElementAt(0)
                        exportacion.RutaEquipos = dy.ElementAt(1)
                        exportacion.Portable = dy.ElementAt(2).Contains(a.ay.dbc())
                    Catch ex As Exception
                    End Try
                    ' If the export line above could not be read at all, the outer Catch has
                    ' already skipped this read as well.
                    dy = fs.ReadLine().Split(";"c)
                    exportacionTriples.Ruta = dy.ElementAt(0)
                    exportacionTriples.RutaEquipos = dy.ElementAt(1)
                    ' Portable is not stored for the triples target and is reset here on every
                    ' load.
                    exportacionTriples.Portable = False
                Catch ex As Exception
                End Try
                Try
                    ' Fields in order: user, password, host, port and four switches. A non-numeric
                    ' port stops the switches from loading.
                    Dim datosCorreo As String() = fs.ReadLine().Split(";"c)
                    With correo
                        .Usuario = datosCorreo(0)
                        .Password = datosCorreo(1)
                        .Host = datosCorreo(2)
                        .Puerto = Integer.Parse(datosCorreo(3))
                        .EnableSsl = datosCorreo(4).Contains(a.ay.dbc())
                        .EnviarAlFinalizar = datosCorreo(5).Contains(a.ay.dbc())
                        .AdjuntarInforme = datosCorreo(6).Contains(a.ay.dbc())
                        .EnviarCopia = datosCorreo(7).Contains(a.ay.dbc())
                    End With
                Catch ex As Exception
                End Try
                Try
                    Dim colores As String() = fs.ReadLine().Split(";"c)
                    With ColorDefecto
                        ' Color.FromArgb(Integer) rebuilds the colour, alpha included, from the
                        ' single ARGB value that ToArgb wrote.
                        .ColorMarco = Color.FromArgb(CInt(colores(0)))
                        .ColorSeleccionado = Color.FromArgb(CInt(colores(1)))
                        .ColorSecundario = Color.FromArgb(CInt(colores(2)))
                        .ColorTexto = Color.FromArgb(CInt(colores(3)))
                        .ColorTextoResaltado = Color.FromArgb(CInt(colores(4)))
                        .AltoFilasDatagridView = Integer.Parse(colores(5))
                        .GrosorBorde = Integer.Parse(colores(6))
                        .TamanoFuenteGeneral = Integer.Parse(colores(7))
                        .TamanoFuenteCambio = Integer.Parse(colores(8))
                        .TamanoFuenteGrande = Integer.Parse(colores(9))
                        ' The three fonts are rebuilt only when all ten fields parse. fontGeneral
                        ' is replaced first and its family is then reused, so all three share the
                        ' family of the form font; the sizes are em sizes in points.
                        fontGeneral = New Font(fontGeneral.FontFamily, .TamanoFuenteGeneral)
                        fontCambio = New Font(fontGeneral.FontFamily, .TamanoFuenteCambio)
                        fontGrande = New Font(fontGeneral.FontFamily, .TamanoFuenteGrande)
                    End With
                Catch ex As Exception
                End Try
                Try
                    ' The order here (CliPro, Conductor, Contenedor, Destino, Empresa, ...)
                    ' differs from the first line's and matches the order grabarConfiguracion
                    ' writes for matchRefrech.
                    Dim sw As Char() = fs.ReadLine().ToCharArray()
                    With matchRefrech
                        .Table_RowCliPro = sw(0).ToString().Contains(a.ay.dbc())
                        .Table_RowConductor = sw(1).ToString().Contains(a.ay.dbc())
                        .Table_RowContenedor = sw(2).ToString().Contains(a.ay.dbc())
                        .Table_RowDestino = sw(3).ToString().Contains(a.ay.dbc())
                        .Table_RowEmpresa = sw(4).ToString().Contains(a.ay.dbc())
                        .Table_RowTextoLibre = sw(5).ToString().Contains(a.ay.dbc())
                        .Table_RowOrigen = sw(6).ToString().Contains(a.ay.dbc())
                        .Table_RowProducto = sw(7).ToString().Contains(a.ay.dbc())
                        .Table_RowRemolque = sw(8).ToString().Contains(a.ay.dbc())
                        .Table_RowTipoPesada = sw(9).ToString().Contains(a.ay.dbc())
                        .Table_RowTransportista = sw(10).ToString().Contains(a.ay.dbc())
                        .Table_RowSerie = sw(11).ToString().Contains(a.ay.dbc())
                    End With
                Catch ex As Exception
                End Try
                Try
                    ' The line is read so that the crew and working-day lines below stay aligned
                    ' with the fixed line grabarConfiguracion writes between them.
                    Dim partes As String() = fs.ReadLine().Split("|"c)
                Catch ex As Exception
                End Try
                Try
                    With cuadrillas
                        ' Five fields: switch, number, two-digit list, minimum and maximum. A
                        ' failure at one field keeps the later ones at their previous values.
                        Dim datosCuadrillas As String() = fs.ReadLine().Split(";"c)
                        .UsarCuadrillas = datosCuadrillas(0).Contains(a.ay.dbc())
                        .NumeroBoleras = Integer.Parse(datosCuadrillas(1))
                        ' CargarBoleras clears the list before parsing, so a bad list leaves only
                        ' the numbers parsed before the error, and Minimo and Maximo are then not
                        ' read.
                        .CargarBoleras(datosCuadrillas(2))
                        .Minimo = Integer.Parse(datosCuadrillas(3))
                        .Maximo = Integer.Parse(datosCuadrillas(4))
                    End With
                Catch ex As Exception
                End Try
                Try
                    ' Cargar catches its own errors, including a Nothing line at end of file, so
                    ' the outer Try here rarely comes into play.
                    jornada.Cargar(fs.ReadLine())
                Catch ex As Exception
                End Try
                fs.Close()
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Funcion general del programa. Se usa para actualizacion de base de datos ...
        ''' </summary>
        ''' <returns></returns>
        Public Function updateSystem() As Boolean
            ' True when a guarded step found modoNodo above 1, or when the loop passed 450 or 701;
            ' Cases 600 and 700 send statements without setting it.
            Dim cambios As Boolean = False
            Try
                ' Each pass handles the step equal to the current versionSistema and then adds
                ' one, so from 98 the loop meets 99, 200, 300, 400, 450, 500, 600, 700 and 701 in
                ' that order; numbers without a Case only advance the counter. At 702 or above the
                ' loop body never runs.
                While versionSistema < versionActual
                    Select Case versionSistema
                        Case 99
                            ' Runs only when modoNodo is above 1. With 0 or 1 these
                            ' statements are skipped for good, because the counter still advances.
                            If configuracionScript.modoNodo > 1 Then
                                cambios = True
                                Try
                                    ' This statement has its own Try, so its failure does not stop
                                    ' the three after it; those three share one Try, so a failure
                                    ' in the first skips the other two.
                                    Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtf()) : Catch ex As Exception : End Try
                                    Try
                                        dbsqlite.tablas(0).ejecutarOrden(a.ay.dtg())
                                        dbsqlite.tablas(0).ejecutarOrden(a.ay.dth())
                                        dbsqlite.tablas(0).ejecutarOrden(a.ay.dti())
                                    Catch ex As Exception
                                    End Try
                                Catch ex As Exception
                                End Try
                            End If
                            Try
                                ' This file write lies outside the modoNodo check, so it runs for
                                ' every installation passing 99 and replaces that file with four
                                ' fixed lines.
                                Dim fs As New StreamWriter(My.Application.Info.DirectoryPath & a.ay.dtj())
                                Dim str As String = String.Empty
                                fs.WriteLine(a.ay.dtk())
                                fs.WriteLine(a.ay.dtl())
                                fs.WriteLine(a.ay.dtm())
                                fs.WriteLine(a.ay.dtn())
                                fs.Close()
                            Catch ex As Exception
                            End Try
                            Try
                                ' This is the same file that loadpath and guardarpath use, so
                                ' passing step 99 replaces the stored templates path with
                                ' a.ay.dbb(); pathTemplates itself changes only at the next
                                ' loadpath.
                                Dim fs As New StreamWriter(My.Application.Info.DirectoryPath & a.ay.dto())
                                Dim str As String = String.Empty
                                fs.WriteLine(a.ay.dbb())
                                fs.Close()
                            Catch ex As Exception
                            End Try
                        Case 200
                            If configuracionScript.modoNodo > 1 Then
                                cambios = True
                                ' Each statement has its own Try, so one failing does not stop the
                                ' rest of the step.
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtp()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtq()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtr()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dts()) : Catch ex As Exception : End Try
                                Try
                                    ' Unlike step 99's file writes, this one sits inside the
                                    ' modoNodo check and is skipped when modoNodo is 0 or 1.
                                    Dim fs As New StreamWriter(My.Application.Info.DirectoryPath & a.ay.dhg())
                                    Dim str As String = String.Empty
                                    fs.WriteLine(a.ay.dtt())
                                    fs.WriteLine(a.ay.dtu())
                                    fs.WriteLine(a.ay.dtv())
                                    fs.Close()
                                Catch ex As Exception
                                End Try
                            End If
                        Case 300
                            If configuracionScript.modoNodo > 1 Then
                                cambios = True
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtw()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtx()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dty()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dtz()) : Catch ex As Exception : End Try
                            End If
                        Case 400
                            If configuracionScript.modoNodo > 1 Then
                                cambios = True
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dua()) : Catch ex As Exception : End Try
                            End If
                        Case 450
                            ' Unlike the other guarded steps, this one sets cambios before the
                            ' modoNodo check, so it reports a change even when the statement
                            ' is skipped.
                            cambios = True
                            If configuracionScript.modoNodo > 1 Then
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dub()) : Catch ex As Exception : End Try
                            End If
                        Case 500
                            If configuracionScript.modoNodo > 1 Then
                                cambios = True
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.duc()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dud()) : Catch ex As Exception : End Try
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.due()) : Catch ex As Exception : End Try
                                ' These two share a Try, so if the first fails the second is not
                                ' sent.
                                Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.duf()) : dbsqlite.tablas(0).ejecutarOrden(a.ay.dug()) : Catch ex As Exception : End Try
                            End If
                        ' Steps 600, 700 and 701 have no modoNodo check and run whatever its
                        ' value; 600 and 700 do not set cambios.
                        Case 600
                            Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.duh()) : Catch ex As Exception : End Try
                            Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dui()) : Catch ex As Exception : End Try
                        Case 700
                            Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.duj()) : Catch ex As Exception : End Try
                        Case 701
                            ' Shared Try again: a failure of the first statement skips the second.
                            Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.duk()) : dbsqlite.tablas(0).ejecutarOrden(a.ay.dul()) : Catch ex As Exception : End Try
                            Try : dbsqlite.tablas(0).ejecutarOrden(a.ay.dum()) : Catch ex As Exception : End Try
                            Try
                                ' The statement is assembled from eleven pieces and sent in a
                                ' single call to ejecutarOrden.
                                Dim co As String = a.ay.dun()
                                co &= a.ay.duo()
                                co &= a.ay.dup()
                                co &= a.ay.duq()
                                co &= a.ay.dur()
                                co &= a.ay.dus()
                                co &= a.ay.dut()
                                co &= a.ay.duu()
                                co &= a.ay.duv()
                                co &= a.ay.duw()
                                co &= a.ay.dux()
                                dbsqlite.tablas(0).ejecutarOrden(co)
                            Catch ex As Exception
                            End Try
                            Try
                                ' Two more statements, each built from two pieces. They share this
                                ' Try, so the second is sent only when the first succeeds. The
                                ' first begins with the same piece as the statement above.
                                Dim co As String = a.ay.dun()
                                co &= a.ay.duy()
                                dbsqlite.tablas(0).ejecutarOrden(co)
                                co = a.ay.duz()
                                co &= a.ay.dva()
                                dbsqlite.tablas(0).ejecutarOrden(co)
                            Catch ex As Exception
                            End Try
                            ' Set without a condition, so reaching 701 always reports a change.
                            cambios = True
                    End Select
                    ' The counter advances even when a step's modoNodo guard skipped it or
                    ' its statements failed. After the next save writes versionActual, such a step
                    ' is never retried.
                    versionSistema += 1
                End While
            Catch ex As Exception
            End Try
            ' Also False when versionSistema already equals versionActual, since the loop body
            ' never runs.
            Return cambios
        End Function

        ''' <summary>
        ''' Writes the fourteen lines leerConfiguracion expects, in the same order, replacing the
        ''' whole file. Booleans become a.ay.dbc() or a.ay.dbb(), and the line order and field
        ''' positions here are what the reader's indexes depend on.
        ''' </summary>
        Public Sub grabarConfiguracion()
            Try
                ' StreamWriter creates the file or empties an existing one before writing.
                Dim fs As New StreamWriter(My.Application.Info.DirectoryPath & a.ay.dte())
                Dim str As String = String.Empty
                With configuracion
                    ' One value per flag with no separator, because the reader takes one character
                    ' per flag: a.ay.dbc() for True and a.ay.dbb() for False.
                    If .Table_RowEmpresa Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowTipoPesada Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowCliPro Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowProducto Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowTransportista Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowConductor Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowOrigen Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowDestino Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowTextoLibre Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowRemolque Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowContenedor Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    If .Table_RowSerie Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                End With
                fs.WriteLine(str)
                str = String.Empty
                With ordenColumnas
                    ' Digits are joined with no separator; the reader takes one character per
                    ' column, which is why each column must stay between 0 and 9.
                    str = str & .Columna1.ToString()
                    str = str & .Columna2.ToString()
                    str = str & .Columna3.ToString()
                    str = str & .Columna4.ToString()
                    str = str & .Columna5.ToString()
                    str = str & .Columna6.ToString()
                    str = str & .Columna7.ToString()
                    str = str & .Columna8.ToString()
                    str = str & .Columna9.ToString()
                    str = str & .Columna10.ToString()
                    str = str & .Columna11.ToString()
                    str = str & .Columna12.ToString()
                    str = str & .Columna13.ToString()
                    str = str & .Columna14.ToString()
                    str = str & .Columna15.ToString()
                End With
                fs.WriteLine(str)
                str = String.Empty
                With configuracionScript
                    ' Forty-five values joined with a.ay.dee() in the index order
                    ' leerConfiguracion reads; a new field has to go in at the same position on
                    ' both sides.
                    str = str & .DistanciaX.ToString() & a.ay.dee() & .DistanciaY.ToString() & a.ay.dee() & .puertoChat & a.ay.dee() &
                        .direccionChat & a.ay.dee() & .anchoColumna & a.ay.dee() & .textoPie & a.ay.dee() & .altoFila & a.ay.dee() &
                        .margen & a.ay.dee() & .itemNLuzTablaBoleras.ToString() & a.ay.dee() & .itemNLuzTablaOste.ToString() & a.ay.dee() &
                        .itemNLuzTablaPiramide.ToString() & a.ay.dee() & .itemNLuzHistoriaBoleras.ToString() & a.ay.dee() &
                        .VelocidadCuentaAtras.ToString() & a.ay.dee() & .DistanciaEntreCuentas.ToString() & a.ay.dee() &
                        .itemNLuzHistoriaOste.ToString() & a.ay.dee() & .itemNLuzDescanso.ToString() & a.ay.dee() &
                        .numeroConversos.ToString() & a.ay.dee() & .maximoSaques.ToString() & a.ay.dee() &
                        .distanciaSlotPlayer.ToString() & a.ay.dee() & .listaScriptNumero.ToString() & a.ay.dee() &
                        .ListaScriptDesplazamiento.ToString() & a.ay.dee() & .textoDescanso.ToString() & a.ay.dee() &
                        .distanciaBockListaBoleras.ToString() & a.ay.dee() & .distanciaEntreListas.ToString() & a.ay.dee() &
                        .listaScriptFirstBoleraFixture.ToString() & a.ay.dee() & .rutaLogo & a.ay.dee() & .rutaFondo & a.ay.dee() &
                        Num_Str(.Cono1) & a.ay.dee() & Num_Str(.Extension1) & a.ay.dee() & Num_Str(.Cono2) & a.ay.dee() &
                        Num_Str(.Extension2) & a.ay.dee() & Num_Str(.ItemNlucResultados) & a.ay.dee() & Num_Str(.ItemNlucBoleras) & a.ay.dee() &
                        .GLBDesplazamiento.ToString() & a.ay.dee() & Num_Str(.ItemNlucExtensionOpenClose) & a.ay.dee() &
                        Num_Str(.ItemNlucExtensionOpenCloseVertical) & a.ay.dee() & .ListaScriptPosColumnaBoleraFixture.ToString() & a.ay.dee() &
                        Num_Str(.ItemNluzTableauExtension) & a.ay.dee() & Num_Str(.ItemNlucTableauInvertido) & a.ay.dee() &
                        Num_Str(.MostrarSets) & a.ay.dee() & Num_Str(.MostrarCuentaAtras) & a.ay.dee() & Num_Str(.MostrarHistorial) & a.ay.dee() &
                        .ListaScriptMaximasBoleras.ToString() & a.ay.dee() & Num_Str(.PosCuadrosX) & a.ay.dee() & Num_Str(.PosCuadrosY)
                End With
                fs.WriteLine(str)
                With usarLuces
                    ' The lights line holds just this flag; leerConfiguracion reads its first
                    ' field.
                    If .activar Then str = a.ay.dbc() Else str = a.ay.dbb()
                    fs.WriteLine(str)
                End With
                fs.WriteLine(configuracion.maximoTriples.ToString())
                ' The version line holds the constant, not versionSistema, so a save made even
                ' before updateSystem has run records the file as fully up to date.
                fs.WriteLine(versionActual)
                ' Portable goes last on the export line, as field index 2.
                If exportacion.Portable Then str = a.ay.dbc() Else str = a.ay.dbb()
                fs.WriteLine(exportacion.Ruta & a.ay.dee() & exportacion.RutaEquipos & a.ay.dee() & str)
                ' Only two fields; the reader sets Portable to False for this target.
                fs.WriteLine(exportacionTriples.Ruta & a.ay.dee() & exportacionTriples.RutaEquipos)
                Try
                    ' The mail line starts from a.ay.das() and puts the four switches after the
                    ' port. This block has its own Try, so a failure here does not stop the colour
                    ' line from being written.
                    Dim linea As String = a.ay.das()
                    With correo
                        linea = linea & .Usuario & a.ay.dee()
                        linea = linea & .Password & a.ay.dee()
                        linea = linea & .Host & a.ay.dee()
                        linea = linea & .Puerto & a.ay.dee()
                        If .EnableSsl Then linea &= a.ay.dvb() Else linea &= a.ay.dvc()
                        If .EnviarAlFinalizar Then linea &= a.ay.dvb() Else linea &= a.ay.dvc()
                        If .AdjuntarInforme Then linea &= a.ay.dvb() Else linea &= a.ay.dvc()
                        If .EnviarCopia Then linea &= a.ay.dvb() Else linea &= a.ay.dvc()
                        fs.WriteLine(linea)
                    End With
                Catch ex As Exception
                End Try
                Try
                    Dim colores As String = a.ay.das()
                    With ColorDefecto
                        ' ToArgb stores each colour as one signed integer, alpha included, which
                        ' Color.FromArgb reads back.
                        colores = colores & .ColorMarco.ToArgb() & a.ay.dee()
                        colores = colores & .ColorSeleccionado.ToArgb() & a.ay.dee()
                        colores = colores & .ColorSecundario.ToArgb() & a.ay.dee()
                        colores = colores & .ColorTexto.ToArgb() & a.ay.dee()
                        colores = colores & .ColorTextoResaltado.ToArgb() & a.ay.dee()
                        colores = colores & .AltoFilasDatagridView & a.ay.dee()
                        colores = colores & .GrosorBorde & a.ay.dee()
                        colores = colores & .TamanoFuenteGeneral & a.ay.dee()
                        colores = colores & .TamanoFuenteCambio & a.ay.dee()
                        ' The last value has no separator after it, so the line ends with the
                        ' large font size.
                        colores &= CStr(.TamanoFuenteGrande)
                        fs.WriteLine(colores)
                    End With
                Catch ex As Exception
                End Try
                Try
                    str = String.Empty
                    With matchRefrech
                        ' Same order as leerConfiguracion's match line, not the order of the first
                        ' flag line.
                        If .Table_RowCliPro Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowConductor Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowContenedor Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowDestino Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowEmpresa Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowTextoLibre Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowOrigen Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowProducto Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowRemolque Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowTipoPesada Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowTransportista Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                        If .Table_RowSerie Then str = str & a.ay.dbc() Else str = str & a.ay.dbb()
                    End With
                    fs.WriteLine(str)
                Catch ex As Exception
                End Try
                Try
                    ' Fixed content that fills the line leerConfiguracion reads and passes over,
                    ' keeping the crew and working-day lines in their places.
                    fs.WriteLine(a.ay.dvd())
                Catch ex As Exception
                End Try
                Try
                    With cuadrillas
                        str = String.Empty
                        ' The switch comes first, followed by the number, the list, the minimum
                        ' and the maximum, each ended with a.ay.dee().
                        If .UsarCuadrillas Then str &= a.ay.dvb() Else str &= a.ay.dvc()
                        str = str & .NumeroBoleras & a.ay.dee()
                        ' BolerasTexto appends one formatted value per number; CargarBoleras reads
                        ' the result back two characters at a time.
                        str = str & .BolerasTexto() & a.ay.dee()
                        str = str & .Minimo & a.ay.dee()
                        str = str & .Maximo & a.ay.dee()
                    End With
                    fs.WriteLine(str)
                Catch ex As Exception
                End Try
                Try
                    With jornada
                        ' ToLinea builds the line that Cargar parses on the next load.
                        fs.WriteLine(jornada.ToLinea())
                    End With
                Catch ex As Exception
                End Try
                fs.Close()
            Catch ex As Exception
            End Try
        End Sub

        Public Sub guardarpath()
            Try
                ' Overwrites the templates-path file with pathTemplates alone; loadpath reads only
                ' its first line.
                Dim fs As New StreamWriter(My.Application.Info.DirectoryPath & a.ay.dto())
                Dim str As String = String.Empty
                fs.WriteLine(pathTemplates)
                fs.Close()
            Catch ex As Exception
            End Try
        End Sub

        Public Sub loadpath()
            Try
                If IO.File.Exists(My.Application.Info.DirectoryPath & a.ay.dto()) Then
                    Dim fs As New StreamReader(My.Application.Info.DirectoryPath & a.ay.dto())
                    ' Only the first line is taken; an empty file gives Nothing.
                    pathTemplates = fs.ReadLine()
                    fs.Close()
                Else
                    ' When the file is missing it is created with a.ay.dve(), but pathTemplates is
                    ' not set on this call; it picks that value up on the next loadpath.
                    Dim fs As New StreamWriter(My.Application.Info.DirectoryPath & a.ay.dto())
                    Dim str As String = String.Empty
                    fs.WriteLine(a.ay.dve())
                    fs.Close()
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Same pair of values the flag lines use, so leerConfiguracion's Contains(a.ay.dbc()) test
        ''' reads back True only for True.
        ''' </summary>
        Private Function Num_Str(ByVal valor As Boolean) As String
            If valor Then Return a.ay.dbc() Else Return a.ay.dbb()
        End Function

        Public Sub loadColeccionstemplates()
            ' Each direct subfolder of this folder counts as one collection; only the folder names
            ' are kept, not their full paths.
            Dim carpeta As String = My.Application.Info.DirectoryPath & a.ay.dvf()
            If IO.Directory.Exists(carpeta) Then
                Dim directorios As String() = IO.Directory.GetDirectories(carpeta)
                ' Cleared only here, so when the folder is missing the list keeps what it had and
                ' only the message is shown.
                coleccionesplantillas.Clear()
                For Each ficherito As String In directorios
                    coleccionesplantillas.Add(IO.Path.GetFileName(ficherito))
                Next
            Else
                MessageBox.Show(a.ay.dvg())
            End If
        End Sub

        ''' <summary>
        ''' Esta funcion devuelve en el objeto ColorConfig un tema predeterminado para aplicar los colores deseados.
        ''' </summary>
        ''' <param name="opcion">0 - Seleccionar los colores del Sistema </param>
        Public Sub loadTema(ByVal opcion As Integer, Optional ByVal color As ColorConfig = Nothing)
            ' With no ColorConfig given, the global palette is changed; passing another instance
            ' builds a theme without touching ColorDefecto.
            If IsNothing(color) Then color = ColorDefecto
            With color
                ' Only the five colours change; sizes and border width stay. An opcion outside 0
                ' to 18 leaves the colours unchanged. Nothing is repainted here;
                ' modificacionFormulario applies the result.
                Select Case opcion
                    ' Option 0 takes the Windows system colours, so it follows the user's system
                    ' settings.
                    Case 0
                        .ColorMarco = SystemColors.Window : .ColorSecundario = SystemColors.Control : .ColorSeleccionado = SystemColors.Highlight : .ColorTexto = SystemColors.WindowText : .ColorTextoResaltado = SystemColors.HighlightText
                    ' Options 1 to 18 parse HTML colour strings with ColorTranslator.FromHtml;
                    ' this method has no Try, so a parse error reaches the caller.
                    Case 1
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dvh()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvi()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dvj()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvk()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvk())
                    Case 2
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dvl()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dvn()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvo()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvm())
                    Case 3
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dvp()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvq()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dvr()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvs()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvl())
                    Case 4
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dvt()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvu()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dvv()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvt())
                    Case 5
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dvw()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvx()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dvy()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvw())
                    Case 6
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dvz()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dwa()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwb()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dwa())
                    Case 7
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwc()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dwd()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwe()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dwf())
                    Case 8
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwg()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvo()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwh()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvo())
                    Case 9
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwi()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dvo()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwj()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dwk())
                    Case 10
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwl()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dwm()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwn()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dwl())
                    Case 11
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwo()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dwp()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwq()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dwr()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvo())
                    Case 12
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dws()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dwt()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwu()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dws())
                    Case 13
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwv()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dww()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dwx()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dwy()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dwy())
                    Case 14
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dwz()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dxa()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dxb()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dxc()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvo())
                    Case 15
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dxd()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dxe()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dxf()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dxe())
                    Case 16
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dxg()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dxh()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dxi()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dxj()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dxj())
                    Case 17
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dxk()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dxl()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dxm()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dxi()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dxl())
                    Case 18
                        .ColorMarco = ColorTranslator.FromHtml(a.ay.dxn()) : .ColorSecundario = ColorTranslator.FromHtml(a.ay.dxo()) : .ColorSeleccionado = ColorTranslator.FromHtml(a.ay.dxp()) : .ColorTexto = ColorTranslator.FromHtml(a.ay.dvm()) : .ColorTextoResaltado = ColorTranslator.FromHtml(a.ay.dvo())
                End Select
            End With
        End Sub

        '''<summary>
        '''Funcion que recorre los controles de un formulario para aplicar la paleta selecionada
        ''' </summary>
        ''' <param name="componentes">Nombre del componente al que recorrer los controles para aplicar las caracteristicas.  </param>
        Public Sub modificacionFormulario(ByVal componentes As Object)
            ' Each call handles one object and recurses into containers. Every recursive call has
            ' its own Try, so an error in one child shows its message and the walk goes on with
            ' the next sibling.
            Try
                ' garreniaSwitch and garreniaTextBox end the call early, so none of the later
                ' checks, recursion included, run for them.
                If TypeOf componentes Is garreniaSwitch Then
                    Dim componentesIlerSwitch As garreniaSwitch = CType(componentes, garreniaSwitch)
                    componentesIlerSwitch.ForeColor = ColorDefecto.ColorTexto
                    Exit Sub
                End If
                If TypeOf componentes Is garreniaTextBox Then
                    Dim componentesIlerText As garreniaTextBox = CType(componentes, garreniaTextBox)
                    componentesIlerText.ForeColor = ColorDefecto.ColorTexto
                    componentesIlerText.ColorFocus = ColorDefecto.ColorSeleccionado
                    componentesIlerText.ColorDescription = ColorDefecto.ColorTexto
                    Exit Sub
                End If
                If TypeOf componentes Is garreniaBoton Then
                    Dim componentesIlerBoton As garreniaBoton = CType(componentes, garreniaBoton)
                    ' The button's colour changes only while it still has the default
                    ' SystemColors.ControlText, so a button set to any other colour keeps it.
                    ' There is no Exit Sub, so the later checks still run.
                    If componentesIlerBoton.ColorGeneral = SystemColors.ControlText Then componentesIlerBoton.ColorGeneral = ColorDefecto.ColorTexto
                End If
                ' componentes is typed Object, so these assignments are late-bound and resolved at
                ' run time. Text boxes and combo boxes get the frame colour; labels, check boxes,
                ' radio buttons and list boxes get the secondary colour.
                If TypeOf componentes Is Label Then componentes.BackColor = ColorDefecto.ColorSecundario : componentes.ForeColor = ColorDefecto.ColorTexto
                If TypeOf componentes Is TextBox Then componentes.BackColor = ColorDefecto.ColorMarco : componentes.ForeColor = ColorDefecto.ColorTexto
                If TypeOf componentes Is CheckBox Then componentes.BackColor = ColorDefecto.ColorSecundario : componentes.ForeColor = ColorDefecto.ColorTexto
                If TypeOf componentes Is RadioButton Then componentes.BackColor = ColorDefecto.ColorSecundario : componentes.ForeColor = ColorDefecto.ColorTexto
                If TypeOf componentes Is ComboBox Then componentes.BackColor = ColorDefecto.ColorMarco : componentes.ForeColor = ColorDefecto.ColorTexto
                If TypeOf componentes Is ListBox Then componentes.BackColor = ColorDefecto.ColorSecundario : componentes.ForeColor = ColorDefecto.ColorTexto
                ' A form gets the frame colour and is cut down to the primary screen size, and
                ' then each of its controls goes through this same method.
                If TypeOf componentes Is Form Then
                    Dim componentesForm As Form = CType(componentes, Form)
                    componentesForm.BackColor = ColorDefecto.ColorMarco
                    If componentesForm.Width > Screen.PrimaryScreen.Bounds.Width Then componentesForm.Width = Screen.PrimaryScreen.Bounds.Width
                    If componentesForm.Height > Screen.PrimaryScreen.Bounds.Height Then componentesForm.Height = Screen.PrimaryScreen.Bounds.Height
                    For Each Ctrls As Control In componentesForm.Controls : modificacionFormulario(Ctrls) : Next
                End If
                ' The TabControl itself gets no colour; only its pages are walked.
                If TypeOf componentes Is TabControl Then
                    Dim componentesTabControl As TabControl = CType(componentes, TabControl)
                    For Each paginas As TabPage In componentesTabControl.TabPages : modificacionFormulario(paginas) : Next
                End If
                ' In Windows Forms, TabPage, TableLayoutPanel and FlowLayoutPanel derive from
                ' Panel, so they also match the Panel check below and their children are visited a
                ' second time. For a TabPage the Panel branch runs last, and its colour is the one
                ' kept.
                If TypeOf componentes Is TabPage Then
                    Dim componentesTabPage As TabPage = CType(componentes, TabPage)
                    componentesTabPage.BackColor = ColorDefecto.ColorSecundario
                    For Each Ctrls As Control In componentesTabPage.Controls : modificacionFormulario(Ctrls) : Next
                End If
                If TypeOf componentes Is Panel Then
                    Dim componentesPanel As Panel = CType(componentes, Panel)
                    componentesPanel.BackColor = ColorDefecto.ColorSecundario
                    For Each Ctrls As Object In componentesPanel.Controls : modificacionFormulario(Ctrls) : Next
                End If
                If TypeOf componentes Is garreniaPanel Then
                    Dim componentesIlerPanel As garreniaPanel = CType(componentes, garreniaPanel)
                    componentesIlerPanel.BackColor = ColorDefecto.ColorSecundario
                    For Each Ctrls As Object In componentesIlerPanel.Controls : modificacionFormulario(Ctrls) : Next
                End If
                If TypeOf componentes Is TableLayoutPanel Then
                    Dim componentesTableLayoutPanel As TableLayoutPanel = CType(componentes, TableLayoutPanel)
                    componentesTableLayoutPanel.BackColor = ColorDefecto.ColorSecundario
                    For Each Ctrls As Object In componentesTableLayoutPanel.Controls : modificacionFormulario(Ctrls) : Next
                End If
                If TypeOf componentes Is FlowLayoutPanel Then
                    Dim componentesFlowLayoutPanel As FlowLayoutPanel = CType(componentes, FlowLayoutPanel)
                    componentesFlowLayoutPanel.BackColor = ColorDefecto.ColorSecundario
                    For Each Ctrls As Object In componentesFlowLayoutPanel.Controls : modificacionFormulario(Ctrls) : Next
                End If
                ' Grids get the theme colours and are limited for the user: single full-row
                ' selection, no adding or deleting rows, editing only from code, no row headers.
                ' The row height from AltoFilasDatagridView applies to rows created after this.
                If TypeOf componentes Is DataGridView Then
                    Dim cn As DataGridView = CType(componentes, DataGridView)
                    With cn
                        .BackgroundColor = ColorDefecto.ColorSecundario : .DefaultCellStyle.BackColor = ColorDefecto.ColorSecundario : .DefaultCellStyle.ForeColor = ColorDefecto.ColorTexto : .DefaultCellStyle.SelectionBackColor = ColorDefecto.ColorSeleccionado : .DefaultCellStyle.SelectionForeColor = ColorDefecto.ColorTextoResaltado
                        .MultiSelect = False : .AllowUserToAddRows = False : .AllowUserToDeleteRows = False : .SelectionMode = Windows.Forms.DataGridViewSelectionMode.FullRowSelect : .GridColor = ColorDefecto.ColorSeleccionado : .EditMode = Windows.Forms.DataGridViewEditMode.EditProgrammatically
                        .RowTemplate.Height = ColorDefecto.AltoFilasDatagridView
                        .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None : .ColumnHeadersDefaultCellStyle.ForeColor = ColorDefecto.ColorTexto : .ColumnHeadersDefaultCellStyle.BackColor = Color.Red
                        .AllowUserToAddRows = False : .AllowUserToDeleteRows = False : .RowHeadersVisible = False : .BackgroundColor = ColorDefecto.ColorSecundario
                    End With
                End If
                ' PropertySort and the colours that every PropertyGrid offers are set here; the
                ' others are set in pintaBordesPropertyGrid.
                If TypeOf componentes Is PropertyGrid Then
                    Dim cn As PropertyGrid = CType(componentes, PropertyGrid)
                    With cn
                        .PropertySort = Windows.Forms.PropertySort.CategorizedAlphabetical
                        .BackColor = ColorDefecto.ColorSecundario : .ViewBackColor = ColorDefecto.ColorSecundario : .ViewForeColor = ColorDefecto.ColorTexto
                        .HelpBackColor = ColorDefecto.ColorSecundario : .HelpForeColor = ColorDefecto.ColorTexto
                        .CategoryForeColor = ColorDefecto.ColorSecundario : .LineColor = ColorDefecto.ColorSeleccionado
                        .CommandsActiveLinkColor = Color.Green : .CommandsBackColor = Color.Blue : .CommandsForeColor = Color.Yellow
                    End With
                    ' Only MissingMethodException is caught here; any other error from
                    ' pintaBordesPropertyGrid goes to the outer Catch and its message box.
                    Try
                        pintaBordesPropertyGrid(cn)
                    Catch ex As MissingMethodException
                    End Try
                End If
            Catch ex As Exception
                ' Shows the message and ends this call only; the caller's loop continues with the
                ' next control.
                MsgBox(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The PropertyGrid colours that Mono's PropertyGrid lacks: a method that sets one fails as
        ''' a whole when it is compiled there, so they stand apart from modificacionFormulario.
        ''' </summary>
        Private Sub pintaBordesPropertyGrid(cn As PropertyGrid)
            With cn
                .ViewBorderColor = ColorDefecto.ColorSecundario : .HelpBorderColor = ColorDefecto.ColorSecundario : .CategorySplitterColor = ColorDefecto.ColorSecundario
                .SelectedItemWithFocusBackColor = ColorDefecto.ColorSeleccionado : .SelectedItemWithFocusForeColor = ColorDefecto.ColorTextoResaltado
                ' Set twice; the second assignment, Aquamarine, is the value that stays.
                .CommandsBorderColor = Color.Purple
                .CommandsBorderColor = Color.Aquamarine
            End With
        End Sub

        ''' <summary>
        ''' 1 for True and 0 for False, the pair that intToBool reads back.
        ''' </summary>
        Public Function boolToint(ByVal valor As Boolean) As Integer
            If valor Then Return 1 Else Return 0
        End Function

        ''' <summary>
        ''' Only exactly 1 gives True; 0, 2 and -1 all give False, so boolToint(intToBool(2)) is 0.
        ''' </summary>
        Public Function intToBool(ByVal value As Integer) As Boolean
            Return value = 1
        End Function

        ''' <summary>
        ''' Sends a plain-text message over SMTP with correo's settings. Returns True only when Send
        ''' completes without error; any exception, such as an invalid address or a refused login,
        ''' ends in False.
        ''' </summary>
        Public Function sendGmail(ByVal email As String, ByVal _subject As String, ByVal message As String, ByVal adjunto As String) As Boolean
            Try
                ' An empty or blank address returns False before any client is created.
                If String.IsNullOrWhiteSpace(email) Then Return False
                Dim mail As MailMessage
                Dim SmtpServer As New SmtpClient
                mail = New MailMessage
                With SmtpServer
                    ' The login user is also the sender address, shown with the assembly name as
                    ' display name; a user that is not a valid address makes MailAddress throw and
                    ' the call return False.
                    .Credentials = New Net.NetworkCredential(correo.Usuario, correo.Password)
                    .Host = correo.Host
                    .Port = correo.Puerto
                    .EnableSsl = correo.EnableSsl
                End With
                With mail
                    .To.Add(email)
                    .From = New MailAddress(correo.Usuario, My.Application.Info.AssemblyName, Text.Encoding.UTF8)
                    ' The body is prefixed with a.ay.dce(); subject and body are sent as UTF-8.
                    .SubjectEncoding = Text.Encoding.UTF8 : .Subject = _subject : .Body = a.ay.dce() & message : .BodyEncoding = Text.Encoding.UTF8
                    .Priority = MailPriority.Normal : .IsBodyHtml = False
                    ' A missing, empty or unreadable attachment path is ignored, and the mail goes
                    ' out without it.
                    Try
                        .Attachments.Add(New Attachment(adjunto))
                    Catch ex As Exception
                    End Try
                End With
                Try
                    ' The Finally also runs after Return, so the message and client are disposed
                    ' whether Send succeeds or throws.
                    SmtpServer.Send(mail) : Return True
                Finally
                    mail.Dispose() : SmtpServer.Dispose()
                End Try
            Catch ex As Exception
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Sets Tiempo to 2000 and takes colours and fonts from modToast.estilo; the font getters
        ''' receive fixed arguments from a.ay.
        ''' </summary>
        Public Sub Toastconf()
            With Toast
                .Tiempo = 2000
                .BackColor = modToast.estilo.ColorSelecionado : .ForeColor = modToast.estilo.ColorTextoResaltado : .Font = modToast.estilo.getFontNormal(a.ay.dxs()) : .FontIcon = modToast.estilo.getFontIcon(a.ay.dxt())
            End With
        End Sub

#Region "Cargas templates"
        ''' <summary>
        ''' Twelve row flags, all off by default, saved on their own config line and turned into
        ''' export column indexes by getListaExport.
        ''' </summary>
        Public Class MatchsColors
            Public Table_RowSerie As Boolean = False
            Public Table_RowEmpresa As Boolean = False
            Public Table_RowTipoPesada As Boolean = False
            Public Table_RowCliPro As Boolean = False
            Public Table_RowProducto As Boolean = False
            Public Table_RowTransportista As Boolean = False
            Public Table_RowConductor As Boolean = False
            Public Table_RowOrigen As Boolean = False
            Public Table_RowDestino As Boolean = False
            Public Table_RowTextoLibre As Boolean = False
            Public Table_RowRemolque As Boolean = False
            Public Table_RowContenedor As Boolean = False

            ''' <summary>
            ''' Maps each enabled flag to its export column index, in the order checked here rather
            ''' than numeric order. With Empresa, CliPro and Conductor on, the list is {7, 3, 5}.
            ''' Table_RowSerie has no index and never appears.
            ''' </summary>
            Public Function getListaExport() As List(Of Integer)
                Dim _lista As New List(Of Integer)
                _lista.Clear()
                If Table_RowEmpresa Then _lista.Add(7)
                If Table_RowTipoPesada Then _lista.Add(1)
                If Table_RowCliPro Then _lista.Add(3)
                If Table_RowProducto Then _lista.Add(2)
                If Table_RowTransportista Then _lista.Add(4)
                If Table_RowConductor Then _lista.Add(5)
                If Table_RowOrigen Then _lista.Add(9)
                If Table_RowDestino Then _lista.Add(12)
                If Table_RowTextoLibre Then _lista.Add(15)
                If Table_RowRemolque Then _lista.Add(10)
                If Table_RowContenedor Then _lista.Add(14)
                Return _lista
            End Function
        End Class

        ''' <summary>
        ''' Clase que se usa para recuperar con que campos se van a mostrar en los exportables.
        ''' </summary>
        Public Class Master
            ''' <summary>
            ''' Every row flag starts on except Table_RowSerie, so when the first config line cannot
            ''' be read, every flag but that one stays on.
            ''' </summary>
            Public Table_RowEmpresa As Boolean = True
            Public Table_RowTipoPesada As Boolean = True
            Public Table_RowCliPro As Boolean = True
            Public Table_RowProducto As Boolean = True
            Public Table_RowTransportista As Boolean = True
            Public Table_RowConductor As Boolean = True
            Public Table_RowOrigen As Boolean = True
            Public Table_RowDestino As Boolean = True
            Public Table_RowTextoLibre As Boolean = True
            Public Table_RowRemolque As Boolean = True
            Public Table_RowContenedor As Boolean = True
            ''' <summary>
            ''' -1 until the config line after the lights flag sets it.
            ''' </summary>
            Public maximoTriples As Integer = -1
            Public Table_RowSerie As Boolean = False
            ''' <summary>
            ''' This field and the two after it are not among the values grabarConfiguracion writes.
            ''' </summary>
            Public Propertie_KeyPadShowOnEnter_ As Boolean = False
            Public pathImgCartella As String = String.Empty
            Public prefijoConductor As String = String.Empty

            ''' <summary>
            ''' Same mapping and order as MatchsColors.getListaExport, so a change to one index has
            ''' to be made in both; Table_RowSerie has no index here either.
            ''' </summary>
            Public Function getListaExport() As List(Of Integer)
                Dim _lista As New List(Of Integer)
                _lista.Clear()
                If Table_RowEmpresa Then _lista.Add(7)
                If Table_RowTipoPesada Then _lista.Add(1)
                If Table_RowCliPro Then _lista.Add(3)
                If Table_RowProducto Then _lista.Add(2)
                If Table_RowTransportista Then _lista.Add(4)
                If Table_RowConductor Then _lista.Add(5)
                If Table_RowOrigen Then _lista.Add(9)
                If Table_RowDestino Then _lista.Add(12)
                If Table_RowTextoLibre Then _lista.Add(15)
                If Table_RowRemolque Then _lista.Add(10)
                If Table_RowContenedor Then _lista.Add(14)
                Return _lista
            End Function
        End Class

        ''' <summary>
        ''' Sixteen column slots, all 0 by default; only the first fifteen go through the config
        ''' file.
        ''' </summary>
        Public Class ColumnasConfig
            Public Columna1 As Integer = 0
            Public Columna2 As Integer = 0
            Public Columna3 As Integer = 0
            Public Columna4 As Integer = 0
            Public Columna5 As Integer = 0
            Public Columna6 As Integer = 0
            Public Columna7 As Integer = 0
            Public Columna8 As Integer = 0
            Public Columna9 As Integer = 0
            Public Columna10 As Integer = 0
            Public Columna11 As Integer = 0
            Public Columna12 As Integer = 0
            Public Columna13 As Integer = 0
            Public Columna14 As Integer = 0
            Public Columna15 As Integer = 0
            Public Columna16 As Integer = 0
        End Class

        Public Class RutaExport
            ''' <summary>
            ''' Both paths start from a.ay.das() and Portable starts off, until the export lines
            ''' load.
            ''' </summary>
            Public Ruta As String = a.ay.das()
            Public RutaEquipos As String = a.ay.das()
            Public Portable As Boolean = False
        End Class

        Public Class CorreoConfig
            Public Usuario As String = a.ay.hhp()
            Public Password As String = a.ay.ezs()
            Public Host As String = a.ay.hhq()
            ''' <summary>
            ''' Defaults used until the mail line loads; Puerto 8050 is replaced by the value stored
            ''' there.
            ''' </summary>
            Public Puerto As Integer = 8050
            Public EnableSsl As Boolean = False
            Public EnviarAlFinalizar As Boolean = False
            Public EnviarCopia As Boolean = False
            Public AdjuntarInforme As Boolean = False
        End Class

        Public Class ScriptConfig
            ''' <summary>
            ''' Not read or written by the configuration file methods; updateSystem's guarded steps
            ''' need it above 1.
            ''' </summary>
            Public modoNodo As Integer = 0
            Public DistanciaX As Integer = 0
            Public DistanciaY As Integer = 0
            Public puertoChat As String = a.ay.hhr()
            Public direccionChat As String = a.ay.das()
            Public anchoColumna As Integer = 250
            Public itemNLuzTablaBoleras As Integer = 0
            Public textoPie As String = a.ay.hhs()
            Public altoFila As Integer = 85
            Public margen As Integer = 20
            Public itemNLuzTablaOste As Integer = 0
            Public itemNLuzTablaPiramide As Integer = 0
            Public itemNLuzHistoriaBoleras As Integer = 1
            Public itemNLuzHistoriaOste As Integer = 1
            ''' <summary>
            ''' The only Double on the script line, so it is the field whose saved text depends on
            ''' the culture's decimal separator.
            ''' </summary>
            Public VelocidadCuentaAtras As Double = 200.0
            Public DistanciaEntreCuentas As Integer = 5
            Public itemNLuzDescanso As Integer = -1
            Public numeroConversos As Integer = 0
            Public maximoSaques As Integer = 1
            Public distanciaSlotPlayer As Integer = 0
            Public listaScriptNumero As Integer = 0
            Public ListaScriptDesplazamiento As Integer = 0
            Public textoDescanso As String = a.ay.hht()
            Public distanciaBockListaBoleras As Integer = 0
            Public distanciaEntreListas As Integer = 0
            Public listaScriptFirstBoleraFixture As Integer = 0
            Public rutaLogo As String = a.ay.hhu()
            Public rutaFondo As String = a.ay.dfl()
            Public Cono1 As Boolean = False
            Public Extension1 As Boolean = False
            Public Cono2 As Boolean = False
            Public Extension2 As Boolean = False
            Public ItemNlucResultados As Boolean = False
            Public ItemNlucBoleras As Boolean = False
            Public GLBDesplazamiento As Integer = 0
            Public ItemNlucExtensionOpenClose As Boolean = False
            Public ItemNlucExtensionOpenCloseVertical As Boolean = True
            Public ListaScriptPosColumnaBoleraFixture As Integer = 0
            Public ItemNluzTableauExtension As Boolean = False
            Public ItemNlucTableauInvertido As Boolean = False
            Public MostrarSets As Boolean = False
            Public MostrarCuentaAtras As Boolean = False
            Public MostrarHistorial As Boolean = False
            Public ListaScriptMaximasBoleras As Integer = 0
            Public PosCuadrosX As Boolean = True
            Public PosCuadrosY As Boolean = False
        End Class

        Public Class PantallaConfig
            ''' <summary>
            ''' Primary screen height captured once, when the module initialises; it does not follow
            ''' later resolution changes.
            ''' </summary>
            Public Alto As Integer = Screen.PrimaryScreen.Bounds.Height
        End Class

        ''' <summary>
        ''' A printer of myImpresora's own: its name, its template file and whether it prints
        ''' every ticket directly.
        ''' </summary>
        Public Class ImpresoraConfig
            Public nombre As String = String.Empty
            Public archivo As String = String.Empty
            Public siempre As Boolean = False
        End Class

        Public Class ConfigLuces
            Public activar As Boolean = False
        End Class

        Public Class ColorConfig
            ''' <summary>
            ''' Default dark palette, frame 66,66,66 and secondary 33,33,33 with white text, used
            ''' until the colour line loads or loadTema runs.
            ''' </summary>
            Public ColorMarco As Color = Color.FromArgb(66, 66, 66)
            Public ColorSecundario As Color = Color.FromArgb(33, 33, 33)
            Public ColorTexto As Color = Color.White
            Public ColorTextoResaltado As Color = Color.Black
            Public ColorSeleccionado As Color = Color.Olive
            Public AltoFilasDatagridView As Integer = 25
            Public GrosorBorde As Integer = 2
            Public TamanoFuenteCambio As Integer = 12
            Public TamanoFuenteGeneral As Integer = 10
            Public TamanoFuenteGrande As Integer = 26
        End Class

        ''' <summary>
        ''' Translation lookup keyed by form number, control number and original text.
        ''' </summary>
        Public Class TablaTraducciones
            Private tabla As Hashtable

            Public Sub New()
                tabla = New Hashtable()
                Try
                    ' Cargar catches its own errors, so a missing file leaves an empty table, and
                    ' Traducir then returns every text unchanged.
                    Cargar(My.Application.Info.DirectoryPath & a.ay.hhv())
                Catch ex As Exception
                End Try
            End Sub

            ''' <summary>
            ''' Each non-empty line is form;control;text;translation. Fields after the fourth are
            ''' ignored, and a ';' inside the translation cuts it at that point.
            ''' </summary>
            Public Sub Cargar(ByVal ruta As String)
                Try
                    Using fs As New StreamReader(ruta)
                    ' Cleared only after the file opens, so a missing file keeps the earlier
                    ' table.
                    tabla.Clear()
                    While Not fs.EndOfStream
                        Dim linea As String = fs.ReadLine()
                        If Not String.IsNullOrEmpty(linea) Then
                            Dim partes As String() = linea.Split(";"c)
                            ' Hashtable.Add throws when the key is already present, and a line
                            ' with fewer than four fields throws too; either ends the load at that
                            ' line and keeps the entries before it. The three key parts are joined
                            ' with a.ay.dcl(), as in Traducir.
                            tabla.Add(partes(0) & a.ay.dcl() & partes(1) & a.ay.dcl() & partes(2), partes(3))
                        End If
                    End While
                    End Using
                Catch ex As Exception
                End Try
            End Sub

            Public Function Traducir(ByVal formulario As Integer, ByVal control As Integer, ByVal texto As String) As String
                Try
                    ' Built the same way as in Cargar: form 3, control 12 and text "Salir" give 3,
                    ' 12 and Salir joined by a.ay.dcl(). A match returns the stored translation,
                    ' and a miss returns the original text.
                    Dim clave As String = CStr(formulario) & a.ay.dcl() & CStr(control) & a.ay.dcl() & texto
                    If tabla.ContainsKey(clave) Then Return CStr(tabla(clave))
                    Return texto
                Catch ex As Exception
                    ' On an exception the result is String.Empty rather than the original text.
                    Return String.Empty
                End Try
            End Function
        End Class

        ''' <summary>
        ''' Crew settings with defaults off, 0, an empty list, 50 and 100, stored on one config
        ''' line.
        ''' </summary>
        Public Class Crews
            Private _usarCuadrillas As Boolean
            Private _numeroBoleras As Integer
            Private _boleras As List(Of Integer)
            Private _minimo As Integer
            Private _maximo As Integer

            Public Sub New()
                _usarCuadrillas = False
                _numeroBoleras = 0
                _boleras = New List(Of Integer)
                _minimo = 50
                _maximo = 100
            End Sub

            Public Property UsarCuadrillas As Boolean
                Get
                    Return _usarCuadrillas
                End Get
                Set(ByVal value As Boolean)
                    _usarCuadrillas = value
                End Set
            End Property

            Public Property NumeroBoleras As Integer
                Get
                    Return _numeroBoleras
                End Get
                Set(ByVal value As Integer)
                    _numeroBoleras = value
                End Set
            End Property

            Public Property Boleras As List(Of Integer)
                Get
                    Return _boleras
                End Get
                Set(ByVal value As List(Of Integer))
                    _boleras = value
                End Set
            End Property

            Public Property Minimo As Integer
                Get
                    Return _minimo
                End Get
                Set(ByVal value As Integer)
                    _minimo = value
                End Set
            End Property

            Public Property Maximo As Integer
                Get
                    Return _maximo
                End Get
                Set(ByVal value As Integer)
                    _maximo = value
                End Set
            End Property

            ''' <summary>
            ''' Each number is formatted with a.ay.dbe() and appended with no separator;
            ''' CargarBoleras reads the result back two characters at a time.
            ''' </summary>
            Public Function BolerasTexto() As String
                Dim texto As String = a.ay.das()
                For Each numero As Integer In _boleras
                    texto &= Format(numero, a.ay.dbe())
                Next
                Return texto
            End Function

            ''' <summary>
            ''' Cuts the text into two-character pieces: "030712" gives 3, 7 and 12. A single
            ''' trailing character is dropped, and a piece that is not a number throws, leaving the
            ''' numbers parsed before it in the list.
            ''' </summary>
            Public Sub CargarBoleras(ByVal texto As String)
                _boleras.Clear()
                Dim numero As String = a.ay.das()
                For Each caracter As Char In texto
                    numero &= caracter
                    If numero.Length = 2 Then
                        _boleras.Add(Integer.Parse(numero))
                        numero = a.ay.das()
                    End If
                Next
            End Sub
        End Class

        ''' <summary>
        ''' Working-day start time and channel list, saved as one config line.
        ''' </summary>
        Public Class JornadaConfig
            Private _horaInicio As Integer
            Private _minutoInicio As Integer
            Private _canales As List(Of String)

            Public Property HoraInicio As Integer
                Get
                    Return _horaInicio
                End Get
                Set(ByVal value As Integer)
                    _horaInicio = value
                End Set
            End Property

            Public Property MinutoInicio As Integer
                Get
                    Return _minutoInicio
                End Get
                Set(ByVal value As Integer)
                    _minutoInicio = value
                End Set
            End Property

            Public Property Canales As List(Of String)
                Get
                    Return _canales
                End Get
                Set(ByVal value As List(Of String))
                    _canales = value
                End Set
            End Property

            Public Sub New()
                _horaInicio = 0
                _minutoInicio = 0
                _canales = New List(Of String)
            End Sub

            ''' <summary>
            ''' A working day begins at HoraInicio:MinutoInicio, so earlier times belong to the
            ''' previous day. With a start of 06:30, at 03:00 the result is yesterday's date and at
            ''' 07:00 today's; the time part is always midnight.
            ''' </summary>
            Public Function FechaJornada() As DateTime
                Dim ahora As DateTime = DateTime.Now
                Dim inicio As New TimeSpan(_horaInicio, _minutoInicio, 0)
                Dim hora As TimeSpan = ahora.TimeOfDay
                ' The comparison is strict, so at exactly the start time the day counts as today.
                If hora < inicio Then Return ahora.AddDays(-1).Date Else Return ahora.Date
            End Function

            Public Sub Cargar(ByVal linea As String)
                Try
                    ' Fields are hour, minute and the channel list split on '|'. If hour or minute
                    ' fail to parse, the channels are not cleared and keep their old list; a line
                    ' without a third field clears them and leaves the list empty.
                    Dim partes As String() = linea.Split(";"c)
                    _horaInicio = Integer.Parse(partes(0))
                    _minutoInicio = Integer.Parse(partes(1))
                    _canales.Clear()
                    ' ToLinea ends each channel with the separator, so the one after the last
                    ' channel is dropped before splitting.
                    If partes(2).EndsWith("|") Then partes(2) = partes(2).Remove(partes(2).Length - 1)
                    ' When partes(2) is empty, Split returns one empty string, so the list gets a
                    ' single empty channel.
                    _canales.AddRange(partes(2).Split("|"c))
                Catch ex As Exception
                End Try
            End Sub

            ''' <summary>
            ''' Starts from a.ay.das() and appends hour and minute, each followed by a.ay.dee(),
            ''' then every channel followed by a.ay.dcl().
            ''' </summary>
            Public Function ToLinea() As String
                Dim texto As String = a.ay.das()
                Try
                    texto = texto & _horaInicio & a.ay.dee()
                    texto = texto & _minutoInicio & a.ay.dee()
                    For Each canal As String In _canales
                        texto = texto & canal & a.ay.dcl()
                    Next
                Catch ex As Exception
                End Try
                Return texto
            End Function
        End Class
#End Region
    End Module
End Namespace
