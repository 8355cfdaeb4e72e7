''' <summary>
''' Holds the values of one weighing-ticket record. Every setter stores its value as given, with no
''' validation, trimming or rounding.
''' </summary>
Public Class classTabla2pNew
    ''' <summary>
    ''' Until set, strings are Nothing, numbers are 0, Booleans are False and dates are
    ''' Date.MinValue.
    ''' </summary>
    Private _id As Integer
    ''' <summary>
    ''' Strings are immutable, so after assignment the caller has no way to change the text held
    ''' here; only a new assignment replaces it.
    ''' </summary>
    Private _matricula As String
    ''' <summary>
    ''' fecha1 and fecha2 are not related to each other here, and tiempo is a separate String that
    ''' is never computed from them.
    ''' </summary>
    Private _fecha1 As DateTime
    Private _fecha2 As DateTime
    ''' <summary>
    ''' tiempo keeps any text unchanged, including an empty string. A value formatted from fecha1
    ''' and fecha2 elsewhere therefore stays as it was even if either date is changed later.
    ''' </summary>
    Private _tiempo As String
    Private _codprod As String
    Private _producto As String
    Private _codcli As String
    Private _cliente As String
    Private _nifcliente As String
    ''' <summary>
    ''' tipocli is a 32-bit Integer. If Option Strict is off, a Double passed to it is rounded to
    ''' even first, so 2.5 becomes 2 and 3.5 becomes 4. With Option Strict on, that assignment does
    ''' not compile.
    ''' </summary>
    Private _tipocli As Integer
    Private _codtrans As String
    Private _transportista As String
    Private _codcond As String
    Private _conductor As String
    Private _nota1 As String
    Private _nota2 As String
    Private _codorigen As String
    Private _desorigen As String
    Private _matremolque As String
    Private _desremolque As String
    Private _txtlibre1 As String
    Private _txtlibre2 As String
    ''' <summary>
    ''' tipoPesada is kept exactly as passed, so "E" and "e " remain two different stored values.
    ''' </summary>
    Private _tipoPesada As String
    ''' <summary>
    ''' bruto, tara and neto are independent. Setting bruto 12000 and tara 4000 leaves neto at 0
    ''' until it is assigned.
    ''' </summary>
    Private _bruto As Double
    ''' <summary>
    ''' Doubles hold binary fractions, so a weight such as 0.1 is stored only approximately. A test
    ''' of neto = bruto - tara for equality can fail on fractional weights even when the printed
    ''' figures look equal.
    ''' </summary>
    Private _tara As Double
    Private _neto As Double
    ''' <summary>
    ''' bascula1P and bascula2P are Strings, so an empty string and Nothing are distinct states
    ''' here, and the record treats neither as missing.
    ''' </summary>
    Private _bascula1P As String
    Private _bascula2P As String
    Private _empresa As String
    ''' <summary>
    ''' empresa and usuario are plain text with no link to any other field of the record.
    ''' </summary>
    Private _usuario As String
    ''' <summary>
    ''' These flags are stored separately from the weights, and nothing here checks them against
    ''' bascula1P or bascula2P.
    ''' </summary>
    Private _pesomanual1p As Boolean
    ''' <summary>
    ''' Assigning Nothing to a Boolean property stores False, so "never set" and "set to False"
    ''' cannot be told apart once stored.
    ''' </summary>
    Private _pesomanual2p As Boolean
    ''' <summary>
    ''' The price and tax amounts are Doubles kept exactly as assigned. importe is not derived from
    ''' base and impuestos, and iva is not applied to anything.
    ''' </summary>
    Private _precio As Double
    ''' <summary>
    ''' iva carries no unit here. Both 21 and 0.21 are accepted and kept as given, so any code using
    ''' it must agree on one scale.
    ''' </summary>
    Private _iva As Double
    Private _base As Double
    Private _impuestos As Double
    ''' <summary>
    ''' These amounts are Double rather than Decimal, so a value such as 0.1 is held approximately,
    ''' and summing many importe values can drift by tiny fractions.
    ''' </summary>
    Private _importe As Double
    ''' <summary>
    ''' ntiquet is separate from id, and neither is checked for uniqueness here.
    ''' </summary>
    Private _ntiquet As Integer
    ''' <summary>
    ''' coddestino is an Integer while codprod, codcli and the other codes are Strings. A code with
    ''' leading zeros such as "007" keeps them in codprod but would be 7 here.
    ''' </summary>
    Private _coddestino As Integer
    ''' <summary>
    ''' descdestino is independent of coddestino, so changing one leaves the other as it was.
    ''' </summary>
    Private _descdestino As String
    ''' <summary>
    ''' memHom1P and memHom2P are plain Integers that default to 0.
    ''' </summary>
    Private _memHom1P As Integer
    ''' <summary>
    ''' Both memHom fields are signed 32-bit values, ranging from -2,147,483,648 to 2,147,483,647,
    ''' and negative values are accepted.
    ''' </summary>
    Private _memHom2P As Integer
    ''' <summary>
    ''' The counters and sums are only stored on the record. Nothing in this class adds tickets
    ''' together or keeps SUMAENTRADA and SUMASALIDA consistent with Total or the counters.
    ''' </summary>
    Private _contador As Integer
    ''' <summary>
    ''' Total is a Double while contador is an Integer, so Total can hold a fraction and contador
    ''' cannot.
    ''' </summary>
    Private _Total As Double
    Private _SUMAENTRADA As Double
    Private _SUMASALIDA As Double
    Private _CONTADORENTRADA As Integer
    Private _CONTADORSALIDA As Integer
    ''' <summary>
    ''' The class declares no constructor, so New classTabla2pNew() yields a record at the defaults
    ''' above. Every property is a Get/Set pair with no side effect, so the order of assignment does
    ''' not matter and a read returns the last value written.
    ''' </summary>
    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
        End Set
    End Property

    Public Property matricula As String
        Get
            Return _matricula
        End Get
        Set(value As String)
            _matricula = value
        End Set
    End Property

    ''' <summary>
    ''' The property is typed Date while the field is DateTime. In Visual Basic these are the same
    ''' type, so no conversion happens.
    ''' </summary>
    Public Property fecha1 As Date
        Get
            ' Date is a structure, so the getter returns a value and the field can never be
            ' Nothing. Assigning Nothing to fecha1 stores Date.MinValue.
            Return _fecha1
        End Get
        Set(value As Date)
            ' The Kind of the given Date (local, UTC or unspecified) is kept as passed, and no
            ' time-zone conversion happens on assignment.
            _fecha1 = value
        End Set
    End Property

    Public Property fecha2 As Date
        Get
            Return _fecha2
        End Get
        Set(value As Date)
            ' fecha2 may be earlier than fecha1 and is still accepted as given.
            _fecha2 = value
        End Set
    End Property

    Public Property tiempo As String
        Get
            Return _tiempo
        End Get
        Set(value As String)
            _tiempo = value
        End Set
    End Property

    Public Property codprod As String
        Get
            Return _codprod
        End Get
        Set(value As String)
            _codprod = value
        End Set
    End Property

    Public Property producto As String
        Get
            Return _producto
        End Get
        Set(value As String)
            _producto = value
        End Set
    End Property

    Public Property codcli As String
        Get
            Return _codcli
        End Get
        Set(value As String)
            _codcli = value
        End Set
    End Property

    Public Property cliente As String
        Get
            Return _cliente
        End Get
        Set(value As String)
            _cliente = value
        End Set
    End Property

    Public Property nifcliente As String
        Get
            Return _nifcliente
        End Get
        Set(value As String)
            _nifcliente = value
        End Set
    End Property

    Public Property tipocli As Integer
        Get
            Return _tipocli
        End Get
        Set(value As Integer)
            _tipocli = value
        End Set
    End Property

    Public Property codtrans As String
        Get
            Return _codtrans
        End Get
        Set(value As String)
            _codtrans = value
        End Set
    End Property

    Public Property transportista As String
        Get
            Return _transportista
        End Get
        Set(value As String)
            _transportista = value
        End Set
    End Property

    Public Property codcond As String
        Get
            Return _codcond
        End Get
        Set(value As String)
            _codcond = value
        End Set
    End Property

    Public Property conductor As String
        Get
            Return _conductor
        End Get
        Set(value As String)
            _conductor = value
        End Set
    End Property

    Public Property nota1 As String
        Get
            Return _nota1
        End Get
        Set(value As String)
            _nota1 = value
        End Set
    End Property

    Public Property nota2 As String
        Get
            Return _nota2
        End Get
        Set(value As String)
            _nota2 = value
        End Set
    End Property

    Public Property codorigen As String
        Get
            Return _codorigen
        End Get
        Set(value As String)
            _codorigen = value
        End Set
    End Property

    Public Property desorigen As String
        Get
            Return _desorigen
        End Get
        Set(value As String)
            _desorigen = value
        End Set
    End Property

    Public Property matremolque As String
        Get
            Return _matremolque
        End Get
        Set(value As String)
            _matremolque = value
        End Set
    End Property

    Public Property desremolque As String
        Get
            Return _desremolque
        End Get
        Set(value As String)
            _desremolque = value
        End Set
    End Property

    Public Property txtlibre1 As String
        Get
            Return _txtlibre1
        End Get
        Set(value As String)
            _txtlibre1 = value
        End Set
    End Property

    Public Property txtlibre2 As String
        Get
            Return _txtlibre2
        End Get
        Set(value As String)
            _txtlibre2 = value
        End Set
    End Property

    Public Property tipoPesada As String
        Get
            Return _tipoPesada
        End Get
        Set(value As String)
            _tipoPesada = value
        End Set
    End Property

    Public Property bruto As Double
        Get
            Return _bruto
        End Get
        Set(value As Double)
            _bruto = value
        End Set
    End Property

    Public Property tara As Double
        Get
            Return _tara
        End Get
        Set(value As Double)
            _tara = value
        End Set
    End Property

    ''' <summary>
    ''' neto accepts negative values. With bruto 4000 and tara 12000, a neto of -8000 is stored
    ''' without complaint.
    ''' </summary>
    Public Property neto As Double
        Get
            Return _neto
        End Get
        Set(value As Double)
            _neto = value
        End Set
    End Property

    Public Property bascula1P As String
        Get
            Return _bascula1P
        End Get
        Set(value As String)
            _bascula1P = value
        End Set
    End Property

    Public Property bascula2P As String
        Get
            Return _bascula2P
        End Get
        Set(value As String)
            _bascula2P = value
        End Set
    End Property

    Public Property empresa As String
        Get
            Return _empresa
        End Get
        Set(value As String)
            _empresa = value
        End Set
    End Property

    Public Property usuario As String
        Get
            Return _usuario
        End Get
        Set(value As String)
            _usuario = value
        End Set
    End Property

    Public Property pesomanual1p As Boolean
        Get
            Return _pesomanual1p
        End Get
        Set(value As Boolean)
            _pesomanual1p = value
        End Set
    End Property

    Public Property pesomanual2p As Boolean
        Get
            Return _pesomanual2p
        End Get
        Set(value As Boolean)
            _pesomanual2p = value
        End Set
    End Property

    Public Property precio As Double
        Get
            Return _precio
        End Get
        Set(value As Double)
            _precio = value
        End Set
    End Property

    Public Property iva As Double
        Get
            Return _iva
        End Get
        Set(value As Double)
            _iva = value
        End Set
    End Property

    Public Property base As Double
        Get
            Return _base
        End Get
        Set(value As Double)
            _base = value
        End Set
    End Property

    Public Property impuestos As Double
        Get
            Return _impuestos
        End Get
        Set(value As Double)
            _impuestos = value
        End Set
    End Property

    Public Property importe As Double
        Get
            Return _importe
        End Get
        Set(value As Double)
            _importe = value
        End Set
    End Property

    ''' <summary>
    ''' ntiquet accepts 0 and negative numbers. Because 0 is also its value before assignment, a
    ''' stored 0 does not show whether it was ever set.
    ''' </summary>
    Public Property ntiquet As Integer
        Get
            Return _ntiquet
        End Get
        Set(value As Integer)
            _ntiquet = value
        End Set
    End Property

    Public Property coddestino As Integer
        Get
            Return _coddestino
        End Get
        Set(value As Integer)
            _coddestino = value
        End Set
    End Property

    Public Property descdestino As String
        Get
            Return _descdestino
        End Get
        Set(value As String)
            _descdestino = value
        End Set
    End Property

    Public Property memHom1P As Integer
        Get
            Return _memHom1P
        End Get
        Set(value As Integer)
            _memHom1P = value
        End Set
    End Property

    Public Property memHom2P As Integer
        Get
            Return _memHom2P
        End Get
        Set(value As Integer)
            _memHom2P = value
        End Set
    End Property

    ''' <summary>
    ''' contador, CONTADORENTRADA and CONTADORSALIDA are separate values. For example, contador 5
    ''' with CONTADORENTRADA 3 and CONTADORSALIDA 1 is stored as is.
    ''' </summary>
    Public Property contador As Integer
        Get
            Return _contador
        End Get
        Set(value As Integer)
            _contador = value
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic names are case-insensitive, so Total and _Total already occupy the names total
    ''' and _total. Adding a member under either name in any casing will not compile.
    ''' </summary>
    Public Property Total As Double
        Get
            Return _Total
        End Get
        Set(value As Double)
            _Total = value
        End Set
    End Property

    ''' <summary>
    ''' SUMAENTRADA and SUMASALIDA have no sign rule, so a negative sum is stored as given.
    ''' </summary>
    Public Property SUMAENTRADA As Double
        Get
            Return _SUMAENTRADA
        End Get
        Set(value As Double)
            _SUMAENTRADA = value
        End Set
    End Property

    Public Property SUMASALIDA As Double
        Get
            Return _SUMASALIDA
        End Get
        Set(value As Double)
            _SUMASALIDA = value
        End Set
    End Property

    Public Property CONTADORENTRADA As Integer
        Get
            Return _CONTADORENTRADA
        End Get
        Set(value As Integer)
            _CONTADORENTRADA = value
        End Set
    End Property

    Public Property CONTADORSALIDA As Integer
        Get
            Return _CONTADORSALIDA
        End Get
        Set(value As Integer)
            ' The setter replaces the field with no range check, so a negative CONTADORSALIDA is
            ' kept as passed.
            _CONTADORSALIDA = value
        End Set
    End Property
End Class
