Imports iTextSharp.text.pdf

''' <summary>
''' Texts myImpresora reads by key. The template markers are the ones frmEditTkt writes (ENITypes),
''' the column names those of the schema; the others are hidden texts.
''' </summary>
Partial Public Class myImpresora
    Friend Shared Function Trans(ByVal clave As String) As String
        Select Case clave
            Case "FORMATSIMPRESOR" : Return CStr(ENITypes.tiquetimpresora.etiqueta)
            Case "FORMATSIMPRESORIMAGENES" : Return CStr(ENITypes.tiquetimpresora.panel)
            Case "FORMATSIMPRESORLINEA" : Return CStr(ENITypes.tiquetimpresora.eni)
            Case "FORMATUNESPACE" : Return " "
            Case "MIPRINTERSUSTITUIRBLANCAS" : Return " "
            Case "MIPRINTERAUTO18" : Return "matricula"
            Case "CONDUCTORCONTRACTE" : Return "matricula"
            Case "PICTURE" : Return "icono"
            Case "MIPRINTERPDFEXT" : Return ".pdf"
            Case "MIPRINTERPDFFONT" : Return BaseFont.HELVETICA
            Case "MIPRINTERPDFFONTMODE" : Return BaseFont.CP1252
            Case "FORMATSIMPRESORIMAGENESLOGO" : Return ay.jme()
            Case "FORMATSIMPRESORIMAGENESMATRICULA" : Return ay.jmf()
            Case "FORMATSIMPRESORIMAGENESMATRICULAEXT" : Return ay.jmg()
            Case "FORMATSIMPRESORIMAGENESMATRICULAEXTSTR" : Return ay.jmh()
            Case "FORMATSIMPRESORIMAGENESMATRICULASTR" : Return ay.jmi()
            Case "FORMATSIMPRESORIMAGENESPERSONA" : Return ay.jmj()
            Case "FORMATSIMPRESORIMAGENESPERSONASTR" : Return ay.jmk()
            Case "MIPRINTER" : Return ay.jml()
            Case "MIPRINTER1P" : Return ay.jmm()
            Case "MIPRINTERADDDB" : Return ay.jmn()
            Case "MIPRINTERADDTEXTO" : Return ay.jmo()
            Case "MIPRINTERALTERNATIVE" : Return ay.jmp()
            Case "MIPRINTERAUTO" : Return ay.jmq()
            Case "MIPRINTERAUTO14" : Return ay.jmr()
            Case "MIPRINTERAUTO15" : Return ay.jms()
            Case "MIPRINTERAUTO1P" : Return ay.jmt()
            Case "MIPRINTERDOCADDLINE" : Return ay.jmu()
            Case "MIPRINTERDOCADDLINE2" : Return ay.jmv()
            Case "MIPRINTERDOCADDLINE2P" : Return ay.jmw()
            Case "MIPRINTERDOCADDLINEAUTO" : Return ay.jmx()
            Case "MIPRINTERFORMATO" : Return ay.jmy()
            Case "MIPRINTERGETPOSADDDB" : Return ay.jmz()
            Case "MIPRINTERMANUAL" : Return ay.jna()
            Case "MIPRINTERMANUAL1P" : Return ay.jnb()
            Case "MIPRINTERMANUALNOMEMO" : Return ay.jnc()
            Case "MIPRINTERMSGGMSERROR" : Return ay.jnd()
            Case "MIPRINTERPDF" : Return ay.jne()
            Case "MIPRINTERPDFADDPDF" : Return ay.jnf()
            Case "MIPRINTERPDFADDTEXTO" : Return ay.jng()
            Case "MIPRINTERPDFADDTEXTO2" : Return ay.jnh()
            Case "MIPRINTERPDFADDTEXTO2ADD" : Return ay.jni()
            Case "MIPRINTERPDFADDTEXTO3" : Return ay.jnj()
            Case "MIPRINTERPDFADDTEXTO4" : Return ay.jnk()
            Case "MIPRINTERPDFPUNTORESOL" : Return ay.jnl()
            Case "MIPRINTERSETPOSADDDB" : Return ay.jnm()
            Case "MIPRINTERSETPOSADDDB2" : Return ay.jnn()
            Case "MIPRINTERSETSUSTITUIR" : Return ay.jno()
            Case "MIPRINTERSUSTITUIR" : Return ay.jnp()
            Case "MIPRINTERSUSTITUIRADD" : Return ay.jnq()
            Case "MIPRINTERSUSTITUIRADD1" : Return ay.jnr()
            Case "MIPRINTERSUSTITUIRADD2" : Return ay.jns()
            Case "MIPRINTERSUSTITUIRADD3" : Return ay.jnt()
            Case "MIPRINTERTIQUET" : Return ay.jnu()
        End Select
        Return String.Empty
    End Function
End Class
