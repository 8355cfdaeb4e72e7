' Holds ten free-field definitions and persists them as one XML array in a file named by
' My_Settings, in the application's directory. The constructor loads that file at once, so on
' success the array read from disk replaces the ten default entries, and on any failure the
' defaults stay. Both save and load use the same path and serializer type, and each returns False
' instead of throwing.
Imports System.IO
Imports System.Xml.Serialization

Public Class myCampoLibre
    ''' <summary>
    ''' Deserializing replaces this whole array, so after a load its length is whatever the file
    ''' held, not necessarily ten.
    ''' </summary>
    Private _campos() As ccampoLibre = {New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre, New ccampoLibre}
    Sub New()
        loadFromXML()
    End Sub
    Property Camposlibres() As ccampoLibre()
        Get
            Return _campos
        End Get
        Set(ByVal value As ccampoLibre())
            _campos = value
        End Set
    End Property

    Public Function saveToXML() As Boolean
        Try
            ' No separator is inserted between the directory path and the configured file name.
            Dim filePath As String = My.Application.Info.DirectoryPath & My_Settings.CamposLibresFileName()
            Dim serializer As New XmlSerializer(GetType(ccampoLibre()))
            Using writer As New StreamWriter(filePath)
                serializer.Serialize(writer, _campos)
            End Using
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    Public Function loadFromXML() As Boolean
        Try
            Dim filePath As String = My.Application.Info.DirectoryPath & My_Settings.CamposLibresFileName()
            Dim serializer As New XmlSerializer(GetType(ccampoLibre()))
            Using reader As New StreamReader(filePath)
                ' If the file is missing or malformed, the exception is caught and _campos keeps
                ' its previous contents.
                _campos = serializer.Deserialize(reader)
            End Using
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' XmlSerializer writes and reads these public read-write properties, and the field
    ''' initializers supply the values for entries not read from a file.
    ''' </summary>
    Public Class ccampoLibre
        Private _name As String = My_Settings.DefaultCampoLibreName()
        Private _visible As Boolean = False
        Private _required As Boolean = False
        Private _linkTable As Integer = -1
        Private _linkCol As Integer = -1
        Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property
        Property Visible() As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
            End Set
        End Property
        Property Required() As Boolean
            Get
                Return _required
            End Get
            Set(ByVal value As Boolean)
                _required = value
            End Set
        End Property
        Property LinkTable() As Integer
            Get
                Return _linkTable
            End Get
            Set(ByVal value As Integer)
                _linkTable = value
            End Set
        End Property
        Property LinkCol() As Integer
            Get
                Return _linkCol
            End Get
            Set(ByVal value As Integer)
                _linkCol = value
            End Set
        End Property
    End Class
End Class
