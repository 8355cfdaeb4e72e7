' Supplies 45 shared, parameterless String functions on the partial class ay, one for each index
' from 2897 to 2941. Each function passes its own index to cyr and returns that result unless it
' is Nothing. In that case it calls cys with the same index plus two more integers. Those second
' arguments form an unbroken chain: each equals the previous function's second argument plus its
' third, so 98015 plus 4 gives the 98019 used next, and the chain finishes at 98467 plus 7. The
' file holds no fields of its own, and the functions may be called in any order.
Imports FenneRel
Namespace Global.a
Partial Friend Class ay

    ''' <summary>
    ''' The two-argument If evaluates its second operand only when the first is Nothing. So
    ''' cys(2897, 98015, 4) runs only if cyr(2897) gives Nothing, and a non-Nothing cyr result is
    ''' returned unchanged.
    ''' </summary>
    Public Shared Function hgj() As String
        Return If(cyr(2897), cys(2897, 98015, 4))
    End Function
    Public Shared Function hgk() As String
        Return If(cyr(2898), cys(2898, 98019, 5))
    End Function
    Public Shared Function hgl() As String
        Return If(cyr(2899), cys(2899, 98024, 14))
    End Function
    Public Shared Function hgm() As String
        Return If(cyr(2900), cys(2900, 98038, 6))
    End Function
    Public Shared Function hgn() As String
        Return If(cyr(2901), cys(2901, 98044, 4))
    End Function
    Public Shared Function hgo() As String
        Return If(cyr(2902), cys(2902, 98048, 5))
    End Function
    Public Shared Function hgp() As String
        Return If(cyr(2903), cys(2903, 98053, 8))
    End Function
    Public Shared Function hgq() As String
        Return If(cyr(2904), cys(2904, 98061, 8))
    End Function
    Public Shared Function hgr() As String
        Return If(cyr(2905), cys(2905, 98069, 7))
    End Function
    Public Shared Function hgs() As String
        Return If(cyr(2906), cys(2906, 98076, 2))
    End Function
    Public Shared Function hgt() As String
        ' The third argument here is 1, the smallest in the file. The next entry starts at 98079,
        ' which is 98078 plus 1, so the chain stays unbroken.
        Return If(cyr(2907), cys(2907, 98078, 1))
    End Function
    Public Shared Function hgu() As String
        Return If(cyr(2908), cys(2908, 98079, 7))
    End Function
    Public Shared Function hgv() As String
        Return If(cyr(2909), cys(2909, 98086, 7))
    End Function
    Public Shared Function hgw() As String
        Return If(cyr(2910), cys(2910, 98093, 5))
    End Function
    Public Shared Function hgx() As String
        Return If(cyr(2911), cys(2911, 98098, 4))
    End Function
    Public Shared Function hgy() As String
        Return If(cyr(2912), cys(2912, 98102, 3))
    End Function
    Public Shared Function hgz() As String
        Return If(cyr(2913), cys(2913, 98105, 4))
    End Function
    Public Shared Function hha() As String
        Return If(cyr(2914), cys(2914, 98109, 4))
    End Function
    Public Shared Function hhb() As String
        Return If(cyr(2915), cys(2915, 98113, 6))
    End Function
    Public Shared Function hhc() As String
        Return If(cyr(2916), cys(2916, 98119, 6))
    End Function
    Public Shared Function hhd() As String
        Return If(cyr(2917), cys(2917, 98125, 4))
    End Function
    Public Shared Function hhe() As String
        Return If(cyr(2918), cys(2918, 98129, 9))
    End Function
    Public Shared Function hhf() As String
        Return If(cyr(2919), cys(2919, 98138, 5))
    End Function
    Public Shared Function hhg() As String
        Return If(cyr(2920), cys(2920, 98143, 7))
    End Function
    Public Shared Function hhh() As String
        Return If(cyr(2921), cys(2921, 98150, 8))
    End Function
    Public Shared Function hhi() As String
        ' The third argument jumps to 47, the second largest in the file. The next entry's second
        ' argument, 98205, is 98158 plus 47.
        Return If(cyr(2922), cys(2922, 98158, 47))
    End Function
    Public Shared Function hhj() As String
        Return If(cyr(2923), cys(2923, 98205, 18))
    End Function
    Public Shared Function hhk() As String
        ' With 65 this is the widest entry in the file. 98223 plus 65 gives the 98288 used by hhl.
        Return If(cyr(2924), cys(2924, 98223, 65))
    End Function
    Public Shared Function hhl() As String
        Return If(cyr(2925), cys(2925, 98288, 4))
    End Function
    Public Shared Function hhm() As String
        ' hhm, hho and hhn all take 19 as their third argument, so their second arguments step by
        ' 19: 98292, 98311, 98330. After hho, 98330 plus 19 gives the 98349 used by hhp.
        Return If(cyr(2926), cys(2926, 98292, 19))
    End Function
    Public Shared Function hhn() As String
        Return If(cyr(2927), cys(2927, 98311, 19))
    End Function
    Public Shared Function hho() As String
        Return If(cyr(2928), cys(2928, 98330, 19))
    End Function
    Public Shared Function hhp() As String
        Return If(cyr(2929), cys(2929, 98349, 9))
    End Function
    Public Shared Function hhq() As String
        Return If(cyr(2930), cys(2930, 98358, 15))
    End Function
    Public Shared Function hhr() As String
        Return If(cyr(2931), cys(2931, 98373, 4))
    End Function
    Public Shared Function hhs() As String
        Return If(cyr(2932), cys(2932, 98377, 8))
    End Function
    Public Shared Function hht() As String
        Return If(cyr(2933), cys(2933, 98385, 19))
    End Function
    Public Shared Function hhu() As String
        Return If(cyr(2934), cys(2934, 98404, 3))
    End Function
    Public Shared Function hhv() As String
        ' hhv follows hhu, whose 98404 plus 3 gives 98407. hhv's 98407 plus 19 gives the 98426
        ' used by hhw.
        Return If(cyr(2935), cys(2935, 98407, 19))
    End Function
    Public Shared Function hhw() As String
        Return If(cyr(2936), cys(2936, 98426, 15))
    End Function
    Public Shared Function hhx() As String
        Return If(cyr(2937), cys(2937, 98441, 3))
    End Function
    Public Shared Function hhy() As String
        Return If(cyr(2938), cys(2938, 98444, 5))
    End Function
    Public Shared Function hhz() As String
        Return If(cyr(2939), cys(2939, 98449, 14))
    End Function
    Public Shared Function hia() As String
        Return If(cyr(2940), cys(2940, 98463, 4))
    End Function
    Public Shared Function hib() As String
        ' Last entry: index 2941 with 98467 and 7. 98467 plus 7 is 98474, where the chain of
        ' second arguments stops in this file.
        Return If(cyr(2941), cys(2941, 98467, 7))
    End Function
End Class
End Namespace
