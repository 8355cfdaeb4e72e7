Namespace Global.a
Partial Friend Class ay
    ' Hidden texts of the tickets (myImpresora, frmEditTkt, PickerDatos2, frmPickerDatos): 4400-4799.
    Public Shared Function jme() As String
        Return If(cyr(4400), cys(4400, 0, 0))
    End Function
    Public Shared Function jmf() As String
        Return If(cyr(4401), cys(4401, 0, 0))
    End Function
    Public Shared Function jmg() As String
        Return If(cyr(4402), cys(4402, 0, 0))
    End Function
    Public Shared Function jmh() As String
        Return If(cyr(4403), cys(4403, 0, 0))
    End Function
    Public Shared Function jmi() As String
        Return If(cyr(4404), cys(4404, 0, 0))
    End Function
    Public Shared Function jmj() As String
        Return If(cyr(4405), cys(4405, 0, 0))
    End Function
    Public Shared Function jmk() As String
        Return If(cyr(4406), cys(4406, 0, 0))
    End Function
    Public Shared Function jml() As String
        Return If(cyr(4407), cys(4407, 0, 0))
    End Function
    Public Shared Function jmm() As String
        Return If(cyr(4408), cys(4408, 0, 0))
    End Function
    Public Shared Function jmn() As String
        Return If(cyr(4409), cys(4409, 0, 0))
    End Function
    Public Shared Function jmo() As String
        Return If(cyr(4410), cys(4410, 0, 0))
    End Function
    Public Shared Function jmp() As String
        Return If(cyr(4411), cys(4411, 0, 0))
    End Function
    Public Shared Function jmq() As String
        Return If(cyr(4412), cys(4412, 0, 0))
    End Function
    Public Shared Function jmr() As String
        Return If(cyr(4413), cys(4413, 0, 0))
    End Function
    Public Shared Function jms() As String
        Return If(cyr(4414), cys(4414, 0, 0))
    End Function
    Public Shared Function jmt() As String
        Return If(cyr(4415), cys(4415, 0, 0))
    End Function
    Public Shared Function jmu() As String
        Return If(cyr(4416), cys(4416, 0, 0))
    End Function
    Public Shared Function jmv() As String
        Return If(cyr(4417), cys(4417, 0, 0))
    End Function
    Public Shared Function jmw() As String
        Return If(cyr(4418), cys(4418, 0, 0))
    End Function
    Public Shared Function jmx() As String
        Return If(cyr(4419), cys(4419, 0, 0))
    End Function
    Public Shared Function jmy() As String
        Return If(cyr(4420), cys(4420, 0, 0))
    End Function
    Public Shared Function jmz() As String
        Return If(cyr(4421), cys(4421, 0, 0))
    End Function
    Public Shared Function jna() As String
        Return If(cyr(4422), cys(4422, 0, 0))
    End Function
    Public Shared Function jnb() As String
        Return If(cyr(4423), cys(4423, 0, 0))
    End Function
    Public Shared Function jnc() As String
        Return If(cyr(4424), cys(4424, 0, 0))
    End Function
    Public Shared Function jnd() As String
        Return If(cyr(4425), cys(4425, 0, 0))
    End Function
    Public Shared Function jne() As String
        Return If(cyr(4426), cys(4426, 0, 0))
    End Function
    Public Shared Function jnf() As String
        Return If(cyr(4427), cys(4427, 0, 0))
    End Function
    Public Shared Function jng() As String
        Return If(cyr(4428), cys(4428, 0, 0))
    End Function
    Public Shared Function jnh() As String
        Return If(cyr(4429), cys(4429, 0, 0))
    End Function
    Public Shared Function jni() As String
        Return If(cyr(4430), cys(4430, 0, 0))
    End Function
    Public Shared Function jnj() As String
        Return If(cyr(4431), cys(4431, 0, 0))
    End Function
    Public Shared Function jnk() As String
        Return If(cyr(4432), cys(4432, 0, 0))
    End Function
    Public Shared Function jnl() As String
        Return If(cyr(4433), cys(4433, 0, 0))
    End Function
    Public Shared Function jnm() As String
        Return If(cyr(4434), cys(4434, 0, 0))
    End Function
    Public Shared Function jnn() As String
        Return If(cyr(4435), cys(4435, 0, 0))
    End Function
    Public Shared Function jno() As String
        Return If(cyr(4436), cys(4436, 0, 0))
    End Function
    Public Shared Function jnp() As String
        Return If(cyr(4437), cys(4437, 0, 0))
    End Function
    Public Shared Function jnq() As String
        Return If(cyr(4438), cys(4438, 0, 0))
    End Function
    Public Shared Function jnr() As String
        Return If(cyr(4439), cys(4439, 0, 0))
    End Function
    Public Shared Function jns() As String
        Return If(cyr(4440), cys(4440, 0, 0))
    End Function
    Public Shared Function jnt() As String
        Return If(cyr(4441), cys(4441, 0, 0))
    End Function
    Public Shared Function jnu() As String
        Return If(cyr(4442), cys(4442, 0, 0))
    End Function
    Public Shared Function jnv() As String
        Return If(cyr(4443), cys(4443, 0, 0))
    End Function
    Public Shared Function jnw() As String
        Return If(cyr(4444), cys(4444, 0, 0))
    End Function
    Public Shared Function jnx() As String
        Return If(cyr(4445), cys(4445, 0, 0))
    End Function
    Public Shared Function jny() As String
        Return If(cyr(4446), cys(4446, 0, 0))
    End Function
    Public Shared Function jnz() As String
        Return If(cyr(4447), cys(4447, 0, 0))
    End Function
    Public Shared Function joa() As String
        Return If(cyr(4448), cys(4448, 0, 0))
    End Function
    Public Shared Function job() As String
        Return If(cyr(4449), cys(4449, 0, 0))
    End Function
    Public Shared Function joc() As String
        Return If(cyr(4450), cys(4450, 0, 0))
    End Function
    Public Shared Function jod() As String
        Return If(cyr(4451), cys(4451, 0, 0))
    End Function
    Public Shared Function joe() As String
        Return If(cyr(4452), cys(4452, 0, 0))
    End Function
    Public Shared Function jof() As String
        Return If(cyr(4453), cys(4453, 0, 0))
    End Function
    Public Shared Function jog() As String
        Return If(cyr(4454), cys(4454, 0, 0))
    End Function
    Public Shared Function joh() As String
        Return If(cyr(4455), cys(4455, 0, 0))
    End Function
    Public Shared Function joi() As String
        Return If(cyr(4456), cys(4456, 0, 0))
    End Function
    Public Shared Function joj() As String
        Return If(cyr(4457), cys(4457, 0, 0))
    End Function
    Public Shared Function jok() As String
        Return If(cyr(4458), cys(4458, 0, 0))
    End Function
    Public Shared Function jol() As String
        Return If(cyr(4459), cys(4459, 0, 0))
    End Function
    Public Shared Function jom() As String
        Return If(cyr(4460), cys(4460, 0, 0))
    End Function
    Public Shared Function jon() As String
        Return If(cyr(4461), cys(4461, 0, 0))
    End Function
    Public Shared Function joo() As String
        Return If(cyr(4462), cys(4462, 0, 0))
    End Function
    Public Shared Function jop() As String
        Return If(cyr(4463), cys(4463, 0, 0))
    End Function
    Public Shared Function joq() As String
        Return If(cyr(4464), cys(4464, 0, 0))
    End Function
    Public Shared Function jor() As String
        Return If(cyr(4465), cys(4465, 0, 0))
    End Function
    Public Shared Function jos() As String
        Return If(cyr(4466), cys(4466, 0, 0))
    End Function
    Public Shared Function jot() As String
        Return If(cyr(4467), cys(4467, 0, 0))
    End Function
    Public Shared Function jou() As String
        Return If(cyr(4468), cys(4468, 0, 0))
    End Function
    Public Shared Function jov() As String
        Return If(cyr(4469), cys(4469, 0, 0))
    End Function
    Public Shared Function jow() As String
        Return If(cyr(4470), cys(4470, 0, 0))
    End Function
End Class
End Namespace
