' Binds routines exported by the native vpmr.dll under vpar names, for reading vehicle plates from
' BMP or JPG files, raw RGB buffers or AVI frames, and for querying what was found. Most result
' queries take an nplate index, and vparGetNumberOfPlates reports how many plates there are, so
' results are read plate by plate. Settings such as rectangles, timeouts and correction
' coefficients are set through separate calls. PlateInfo keeps one plate's values, copied out of
' those queries, as a plain .NET object. CStringToVBString trims the text the native side returns.
Option Explicit On

Imports System.IO
Imports System.Windows.Forms
Imports System.Math


Public Module VPAR

                                            
    ''' <summary>
    ''' Each Declare is bound by its Alias, and the binding is only resolved when the routine is
    ''' first called. A misspelled alias therefore compiles but fails at run time on that first
    ''' call.
    ''' </summary>
    Public Declare Function vparInit Lib "vpmr.dll" Alias "vpmrInit" (ByVal countryCode As Integer, ByVal AvCharHeight As Integer, ByVal DuplicateLines As Integer, ByVal Reordenar As Integer, ByVal Camiones As Integer, ByVal Trace As Integer) As Integer
    Public Declare Sub vparEnd Lib "vpmr.dll" Alias "vpmrEnd" ()

    'CORRECION CARACTERES DE UNA MATRICULA CONTINUACION
    Public Declare Function vparConfigureAutomaticCharacterHeight Lib "vpmr.dll" Alias "vpmrConfigureAutomaticCharacterHeight" (ByVal lNumSteps As Integer, ByRef plSteps As Integer) As Integer
    Public Declare Function vparGetAverageCharacterHeight Lib "vpmr.dll" Alias "vpmrGetAverageCharacterHeight" (ByVal nplate As Integer) As Single
    Public Declare Function vparGetCharacterConfidence Lib "vpmr.dll" Alias "vpmrGetCharacterConfidence" (ByVal lIndex As Integer, ByVal nplate As Integer) As Single
    Public Declare Function vparGetGlobalConfidence Lib "vpmr.dll" Alias "vpmrGetGlobalConfidence" (ByVal nplate As Integer) As Single
    Public Declare Function vparGetNumberOfCharacters Lib "vpmr.dll" Alias "vpmrGetNumberOfCharacters" (ByVal nplate As Integer) As Integer
    Public Declare Function vparGetNumberOfPlates Lib "vpmr.dll" Alias "vpmrGetNumberOfPlates" () As Integer
    Public Declare Function vparGetProcessingTime Lib "vpmr.dll" Alias "vpmrGetProcessingTime" () As Integer
    ''' <summary>
    ''' The four corners come back through ByRef arguments in left, top, right, bottom order, and
    ''' the plate index comes last.
    ''' </summary>
    Public Declare Sub vparGetRectangle Lib "vpmr.dll" Alias "vpmrGetRectangle" (ByRef plLeft As Integer, ByRef plTop As Integer, ByRef plRight As Integer, ByRef plBottom As Integer, ByVal nplate As Integer)
    Public Declare Sub vparGetCharRectangle Lib "vpmr.dll" Alias "vpmrGetCharRectangle" (ByVal character As Integer, ByRef plLeft As Integer, ByRef plTop As Integer, ByRef plRight As Integer, ByRef plBottom As Integer, ByVal nplate As Integer)
    ''' <summary>
    ''' A ByVal String in a Declare goes out as a writable character buffer whose contents are
    ''' copied back. The string passed in must already be long enough to hold the text.
    ''' </summary>
    Public Declare Function vparGetText Lib "vpmr.dll" Alias "vpmrGetText" (ByVal Result As String, ByVal nplate As Integer) As Integer

    Public Declare Sub vparSetCorrectionCoefficients Lib "vpmr.dll" Alias "vpmrSetCorrectionCoefficients" (ByVal fDistance As Single, ByVal fVerticalCoeff As Single, ByVal fHorizontalCoeff As Single, ByVal fAngle As Single)
    Public Declare Sub vparSetDistortionCorrectionOff Lib "vpmr.dll" Alias "vpmrSetDistortionCorrectionOff" ()
    ''' <summary>
    ''' Unlike vparGetRectangle, this takes a width and a height rather than right and bottom edges.
    ''' For example, a region from (10,20) to (110,70) is set as 10, 20, 100, 50.
    ''' </summary>
    Public Declare Function vparSetRectangle Lib "vpmr.dll" Alias "vpmrSetRectangle" (ByVal lLeft As Integer, ByVal lTop As Integer, ByVal lWidth As Integer, ByVal lHeight As Integer) As Integer
    Public Declare Sub vparSetTimeOut Lib "vpmr.dll" Alias "vpmrSetTimeOut" (ByVal lMilliseconds As Integer)

    Public Declare Function vparGetFormat Lib "vpmr.dll" Alias "vpmrGetFormat" (ByVal nplate As Integer) As Integer
    Public Declare Function vparGetFormatConfidence Lib "vpmr.dll" Alias "vpmrGetFormatConfidence" (ByVal nplate As Integer) As Single


    ''' <summary>
    ''' The image address is passed as a pointer, so the buffer must stay at a fixed address until
    ''' the call returns.
    ''' </summary>
    Public Declare Function vparRead Lib "vpmr.dll" Alias "vpmrRead" (ByVal lWidth As Integer, ByVal lHeight As Integer, ByVal pbImageData As IntPtr) As Integer
    ''' <summary>
    ''' Declare without Ansi, Unicode or Auto marshals strings as ANSI. Path characters outside the
    ''' system code page do not reach the DLL intact.
    ''' </summary>
    Public Declare Function vparReadBmpEX Lib "vpmr.dll" Alias "vpmrReadBMPEx" (ByVal BmpFile As String, ByVal country As Integer, ByVal charheight As Integer) As Integer
    Public Declare Function vparReadBmp Lib "vpmr.dll" Alias "vpmrReadBMP" (ByVal BmpFile As String) As Integer
    Public Declare Function vparReadJpg Lib "vpmr.dll" Alias "vpmrReadJPG" (ByVal JPGFile As String) As Integer
    ''' <summary>
    ''' Same pointer handling as vparRead, plus bVerticalFlip passed as an Integer flag.
    ''' </summary>
    Public Declare Function vparReadRGB24 Lib "vpmr.dll" Alias "vpmrReadRGB24" (ByVal lWidth As Integer, ByVal lHeight As Integer, ByVal pbImageData As IntPtr, ByVal bVerticalFlip As Integer) As Integer
    Public Declare Function vparReadRGB32 Lib "vpmr.dll" Alias "vpmrReadRGB32" (ByVal lWidth As Integer, ByVal lHeight As Integer, ByVal pbImageData As IntPtr, ByVal bVerticalFlip As Integer) As Integer

    Public Declare Function vparReadHASP Lib "vpmr.dll" Alias "vpmrReadHASP" (ByVal pData As Integer, ByVal lSize As Integer) As Integer
    Public Declare Function vparWriteHASP Lib "vpmr.dll" Alias "vpmrWriteHASP" (ByVal pData As Integer, ByVal lSize As Integer) As Integer

    Public Declare Function vparCloseAVIFile Lib "vpmr.dll" Alias "vpmrCloseAVIFile" () As Integer
    Public Declare Function vparOpenAVIFile Lib "vpmr.dll" Alias "vpmrOpenAVIFile" (ByVal AVIfile As String) As Integer

    Public Declare Function vparProcessNextFrame Lib "vpmr.dll" Alias "vpmrProcessNextFrame" () As Integer
    Public Declare Function vparSkipFrames Lib "vpmr.dll" Alias "vpmrSkipFrames" (ByVal numFrames As Integer) As Integer

    Public Declare Function vparComparePlates Lib "vpmr.dll" Alias "vpmrComparePlates" (ByVal plate1 As String, ByVal plate2 As String) As Integer

    ''' <summary>
    ''' Code values come in three blocks by hundreds: 101 to 109, 201 to 207 and 301 to 303.
    ''' </summary>
    Public Const LOC_CODE_ESP = 101
    Public Const LOC_CODE_POR = 102
    Public Const LOC_CODE_FRA = 103
    Public Const LOC_CODE_ITA = 104
    Public Const LOC_CODE_UK = 105
    Public Const LOC_CODE_GRE = 106
    Public Const LOC_CODE_IRL = 107
    Public Const LOC_CODE_GER = 108
    Public Const LOC_CODE_PYR = 109

    Public Const LOC_CODE_CHI = 201
    Public Const LOC_CODE_COL = 202
    Public Const LOC_CODE_BRA = 203
    Public Const LOC_CODE_ARG = 204
    Public Const LOC_CODE_MEX = 205
    Public Const LOC_CODE_ECU = 206
    Public Const LOC_CODE_VEN = 207

    Public Const LOC_CODE_RUS = 301
    Public Const LOC_CODE_TUR = 302
    Public Const LOC_CODE_VIE = 303

    Public Declare Sub vparSetScaleFactor Lib "vpmr.dll" Alias "vpmrSetScaleFactor" (ByVal fValue As Single)

    Public Declare Function vparSlantCorrectionrOn Lib "vpmr.dll" Alias "vpmrSlantCorrectionOn" () As Integer
    Public Declare Function vparSlantCorrectionrOff Lib "vpmr.dll" Alias "vpmrSlantCorrectionOff" () As Integer
    Public Declare Function vparShadowKillerOn Lib "vpmr.dll" Alias "vpmrShadowKillerOn" () As Integer
    Public Declare Function vparShadowKillerOff Lib "vpmr.dll" Alias "vpmrShadowKillerOff" () As Integer
    Public Declare Function vparAddCountry Lib "vpmr.dll" Alias "vpmrAddCountry" (ByVal countryCode As Integer) As Integer

    ''' <summary>
    ''' Cuts a returned string at the first occurrence of the marker from a.ay.dnx(). InStr is
    ''' 1-based, so a match at position 8 keeps the first 7 characters. When there is no match,
    ''' InStr gives 0 and the whole string is returned unchanged.
    ''' </summary>
    Public Function CStringToVBString(ByVal psCString As String) As String
        Dim liIdx As Integer
        liIdx = InStr(psCString, a.ay.dnx())
        If liIdx > 0 Then
            CStringToVBString = Left$(psCString, liIdx - 1)
        Else
            CStringToVBString = psCString
        End If
    End Function

End Module

''' <summary>
''' Keeps one plate result as fields set once in the constructor. Apart from SetSourcePath, nothing
''' changes them until Dispose clears them.
''' </summary>
Public Class PlateInfo
    Implements IDisposable

    Dim lpos As Integer
    Dim rpos As Integer
    Dim tpos As Integer
    Dim bpos As Integer
    Dim mPlTxt As String
    Dim mPlConf As Double
    Dim mPlSourcePath As String
    Dim mPlAVGCharHeight As Double
    Dim mIdent As Integer
    Dim mNoCharacters As Integer
    ''' <summary>
    ''' Holds the same array reference the caller passed in, not a copy.
    ''' </summary>
    Dim mcharsConf() As Single
    Dim mProcessTime As Integer
    Dim mformat As Integer

    ''' <summary>
    ''' Set once DisposeData has run, so a second Dispose skips the clearing.
    ''' </summary>
    Dim toma As Boolean
    ''' <summary>
    ''' Resets every field to zero or Nothing. After disposal, the getters return these cleared
    ''' values rather than failing.
    ''' </summary>
    Private Sub DisposeData(ByVal tomada As Boolean)
        If Not toma Then
            If tomada Then
            End If
            ' objetos no administrados
            lpos = 0
            tpos = 0
            rpos = 0
            bpos = 0
            mPlTxt = Nothing
            ' Assigning Nothing to a Double stores 0.
            mPlConf = Nothing
            mPlSourcePath = Nothing
            mPlAVGCharHeight = Nothing
            mIdent = 0
            mNoCharacters = 0
            mcharsConf = Nothing
            mProcessTime = 0
            mformat = 0
        End If
        toma = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeData(True)
        ' Tells the garbage collector not to run a finalizer for this instance.
        GC.SuppressFinalize(Me)
    End Sub
    'dnq.plate,tt,palpheight,pleft,ptop,pright,pbot,pconf,path,pid,pnchars,pcharConfidence
    Public Sub New(ByVal mat As String, ByVal ptime As Integer, ByVal avgChar As Double, ByVal lpos As Integer, ByVal tpos As Integer, ByVal rpos As Integer, ByVal bpos As Integer, ByVal fia As Double, ByVal path As String, ByVal ident As Integer, ByVal nchars As Integer, ByVal cConf() As Single, ByVal frmt As Integer)
        toma = False
        mPlTxt = mat
        Me.lpos = lpos
        Me.rpos = rpos
        Me.tpos = tpos
        Me.bpos = bpos
        ' The confidence arrives as a Double, so a Single from vparGetGlobalConfidence is widened
        ' when passed in.
        mPlConf = fia
        mPlSourcePath = path
        mPlAVGCharHeight = avgChar
        mIdent = ident
        mNoCharacters = nchars
        mcharsConf = cConf
        mProcessTime = ptime
        mformat = frmt
    End Sub

    Public Overrides Function ToString() As String
        ' Trims the stored text exactly as GetPlateNumber does, so both give the same string.
        Return CStringToVBString(mPlTxt)
    End Function

    Public Sub GetPlatePosition(ByRef plLeft As Integer, ByRef plTop As Integer, ByRef plRight As Integer, ByRef plBottom As Integer)
        plLeft = lpos
        plTop = tpos
        plRight = rpos
        plBottom = bpos
    End Sub
    Public Sub SetSourcePath(ByVal sp As String)
        Me.mPlSourcePath = sp
    End Sub
    Public ReadOnly Property GetLeftPlatePosition() As Integer
        Get
            Return lpos
        End Get
    End Property
    Public ReadOnly Property GetPlateFormat() As Integer
        Get
            Return mformat
        End Get
    End Property

    Public ReadOnly Property GetRightPlatePosition() As Integer
        Get
            Return rpos
        End Get
    End Property
    Public ReadOnly Property GetTopPlatePosition() As Integer
        Get
            Return tpos
        End Get
    End Property
    Public ReadOnly Property GetBottomPlatePosition() As Integer
        Get
            Return bpos
        End Get
    End Property
    Public ReadOnly Property GetPlateNumber() As String
        Get
            Return CStringToVBString(CStr(mPlTxt))
        End Get
    End Property
    Public ReadOnly Property GetSourcePath() As String
        Get
            ' A source path that was never set reads as an empty string, never Nothing.
            If mPlSourcePath Is Nothing Then
                Return String.Empty
            Else
                Return mPlSourcePath
            End If
        End Get
    End Property
    Public ReadOnly Property GetId() As Integer
        Get
            Return mIdent
        End Get
    End Property
    Public ReadOnly Property GetProcessingTime() As Integer
        Get
            Return mProcessTime
        End Get
    End Property
    Public ReadOnly Property GetGlobalConfidence() As Double
        Get
            Return mPlConf
        End Get
    End Property
    Public ReadOnly Property GetAverageCharacterHeigth() As Double
        Get
            Return mPlAVGCharHeight
        End Get
    End Property
    Public ReadOnly Property GetNumCharacters() As Integer
        Get
            Return mNoCharacters
        End Get
    End Property
    ''' <summary>
    ''' Returns the stored array itself, so changes a caller makes to its elements show up in this
    ''' object and in the caller's original array.
    ''' </summary>
    Public Function GetCharConfidence() As Single()
        Return mcharsConf
    End Function

End Class
