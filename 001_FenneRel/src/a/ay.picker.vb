Namespace Global.a
Partial Friend Class ay
    ' Hidden texts of the manual weighing (PickerDatos2) and the weighing data selection (frmPickerDatos): 6400-6799.
    Public Shared Function mlc() As String
        Return If(cyr(6400), cys(6400, 0, 0))
    End Function
    Public Shared Function mld() As String
        Return If(cyr(6401), cys(6401, 0, 0))
    End Function
    Public Shared Function mle() As String
        Return If(cyr(6402), cys(6402, 0, 0))
    End Function
    Public Shared Function mlf() As String
        Return If(cyr(6403), cys(6403, 0, 0))
    End Function
    Public Shared Function mlg() As String
        Return If(cyr(6404), cys(6404, 0, 0))
    End Function
    Public Shared Function mlh() As String
        Return If(cyr(6405), cys(6405, 0, 0))
    End Function
    Public Shared Function mli() As String
        Return If(cyr(6406), cys(6406, 0, 0))
    End Function
    Public Shared Function mlj() As String
        Return If(cyr(6407), cys(6407, 0, 0))
    End Function
    Public Shared Function mlk() As String
        Return If(cyr(6408), cys(6408, 0, 0))
    End Function
    Public Shared Function mll() As String
        Return If(cyr(6409), cys(6409, 0, 0))
    End Function
    Public Shared Function mlm() As String
        Return If(cyr(6410), cys(6410, 0, 0))
    End Function
    Public Shared Function mln() As String
        Return If(cyr(6411), cys(6411, 0, 0))
    End Function
    Public Shared Function mlo() As String
        Return If(cyr(6412), cys(6412, 0, 0))
    End Function
    Public Shared Function mlp() As String
        Return If(cyr(6413), cys(6413, 0, 0))
    End Function
    Public Shared Function mlq() As String
        Return If(cyr(6414), cys(6414, 0, 0))
    End Function
    Public Shared Function mlr() As String
        Return If(cyr(6415), cys(6415, 0, 0))
    End Function
    Public Shared Function mls() As String
        Return If(cyr(6416), cys(6416, 0, 0))
    End Function
    Public Shared Function mlt() As String
        Return If(cyr(6417), cys(6417, 0, 0))
    End Function
    Public Shared Function mlu() As String
        Return If(cyr(6418), cys(6418, 0, 0))
    End Function
    Public Shared Function mlv() As String
        Return If(cyr(6419), cys(6419, 0, 0))
    End Function
    Public Shared Function mlw() As String
        Return If(cyr(6420), cys(6420, 0, 0))
    End Function
    Public Shared Function mlx() As String
        Return If(cyr(6421), cys(6421, 0, 0))
    End Function
    Public Shared Function mly() As String
        Return If(cyr(6422), cys(6422, 0, 0))
    End Function
    Public Shared Function mlz() As String
        Return If(cyr(6423), cys(6423, 0, 0))
    End Function
    Public Shared Function mma() As String
        Return If(cyr(6424), cys(6424, 0, 0))
    End Function
    Public Shared Function mmb() As String
        Return If(cyr(6425), cys(6425, 0, 0))
    End Function
    Public Shared Function mmc() As String
        Return If(cyr(6426), cys(6426, 0, 0))
    End Function
    Public Shared Function mmd() As String
        Return If(cyr(6427), cys(6427, 0, 0))
    End Function
    Public Shared Function mme() As String
        Return If(cyr(6428), cys(6428, 0, 0))
    End Function
    Public Shared Function mmf() As String
        Return If(cyr(6429), cys(6429, 0, 0))
    End Function
    Public Shared Function mmg() As String
        Return If(cyr(6430), cys(6430, 0, 0))
    End Function
    Public Shared Function mmh() As String
        Return If(cyr(6431), cys(6431, 0, 0))
    End Function
    Public Shared Function mmi() As String
        Return If(cyr(6432), cys(6432, 0, 0))
    End Function
    Public Shared Function mmj() As String
        Return If(cyr(6433), cys(6433, 0, 0))
    End Function
    Public Shared Function mmk() As String
        Return If(cyr(6434), cys(6434, 0, 0))
    End Function
    Public Shared Function mml() As String
        Return If(cyr(6435), cys(6435, 0, 0))
    End Function
    Public Shared Function mmm() As String
        Return If(cyr(6436), cys(6436, 0, 0))
    End Function
    Public Shared Function mmn() As String
        Return If(cyr(6437), cys(6437, 0, 0))
    End Function
    Public Shared Function mmo() As String
        Return If(cyr(6438), cys(6438, 0, 0))
    End Function
    Public Shared Function mmp() As String
        Return If(cyr(6439), cys(6439, 0, 0))
    End Function
    Public Shared Function mmq() As String
        Return If(cyr(6440), cys(6440, 0, 0))
    End Function
    Public Shared Function mmr() As String
        Return If(cyr(6441), cys(6441, 0, 0))
    End Function
    Public Shared Function mms() As String
        Return If(cyr(6442), cys(6442, 0, 0))
    End Function
    Public Shared Function mmt() As String
        Return If(cyr(6443), cys(6443, 0, 0))
    End Function
    Public Shared Function mmu() As String
        Return If(cyr(6444), cys(6444, 0, 0))
    End Function
    Public Shared Function mmv() As String
        Return If(cyr(6445), cys(6445, 0, 0))
    End Function
    Public Shared Function mmw() As String
        Return If(cyr(6446), cys(6446, 0, 0))
    End Function
    Public Shared Function mmx() As String
        Return If(cyr(6447), cys(6447, 0, 0))
    End Function
    Public Shared Function mmy() As String
        Return If(cyr(6448), cys(6448, 0, 0))
    End Function
    Public Shared Function mmz() As String
        Return If(cyr(6449), cys(6449, 0, 0))
    End Function
    Public Shared Function mna() As String
        Return If(cyr(6450), cys(6450, 0, 0))
    End Function
    Public Shared Function mnb() As String
        Return If(cyr(6451), cys(6451, 0, 0))
    End Function
    Public Shared Function mnc() As String
        Return If(cyr(6452), cys(6452, 0, 0))
    End Function
    Public Shared Function mnd() As String
        Return If(cyr(6453), cys(6453, 0, 0))
    End Function
    Public Shared Function mne() As String
        Return If(cyr(6454), cys(6454, 0, 0))
    End Function
    Public Shared Function mnf() As String
        Return If(cyr(6455), cys(6455, 0, 0))
    End Function
    Public Shared Function mng() As String
        Return If(cyr(6456), cys(6456, 0, 0))
    End Function
    Public Shared Function mnh() As String
        Return If(cyr(6457), cys(6457, 0, 0))
    End Function
    Public Shared Function mni() As String
        Return If(cyr(6458), cys(6458, 0, 0))
    End Function
    Public Shared Function mnj() As String
        Return If(cyr(6459), cys(6459, 0, 0))
    End Function
    Public Shared Function mnk() As String
        Return If(cyr(6460), cys(6460, 0, 0))
    End Function
    Public Shared Function mnl() As String
        Return If(cyr(6461), cys(6461, 0, 0))
    End Function
    Public Shared Function mnm() As String
        Return If(cyr(6462), cys(6462, 0, 0))
    End Function
    Public Shared Function mnn() As String
        Return If(cyr(6463), cys(6463, 0, 0))
    End Function
    Public Shared Function mno() As String
        Return If(cyr(6464), cys(6464, 0, 0))
    End Function
    Public Shared Function mnp() As String
        Return If(cyr(6465), cys(6465, 0, 0))
    End Function
    Public Shared Function mnq() As String
        Return If(cyr(6466), cys(6466, 0, 0))
    End Function
    Public Shared Function mnr() As String
        Return If(cyr(6467), cys(6467, 0, 0))
    End Function
    Public Shared Function mns() As String
        Return If(cyr(6468), cys(6468, 0, 0))
    End Function
    Public Shared Function mnt() As String
        Return If(cyr(6469), cys(6469, 0, 0))
    End Function
    Public Shared Function mnu() As String
        Return If(cyr(6470), cys(6470, 0, 0))
    End Function
    Public Shared Function mnv() As String
        Return If(cyr(6471), cys(6471, 0, 0))
    End Function
    Public Shared Function mnw() As String
        Return If(cyr(6472), cys(6472, 0, 0))
    End Function
    Public Shared Function mnx() As String
        Return If(cyr(6473), cys(6473, 0, 0))
    End Function
    Public Shared Function mny() As String
        Return If(cyr(6474), cys(6474, 0, 0))
    End Function
    Public Shared Function mnz() As String
        Return If(cyr(6475), cys(6475, 0, 0))
    End Function
    Public Shared Function moa() As String
        Return If(cyr(6476), cys(6476, 0, 0))
    End Function
    Public Shared Function mob() As String
        Return If(cyr(6477), cys(6477, 0, 0))
    End Function
    Public Shared Function moc() As String
        Return If(cyr(6478), cys(6478, 0, 0))
    End Function
    Public Shared Function mpq() As String
        Return If(cyr(6518), cys(6518, 0, 0))
    End Function
    Public Shared Function moe() As String
        Return If(cyr(6480), cys(6480, 0, 0))
    End Function
    Public Shared Function mof() As String
        Return If(cyr(6481), cys(6481, 0, 0))
    End Function
    Public Shared Function mog() As String
        Return If(cyr(6482), cys(6482, 0, 0))
    End Function
    Public Shared Function moh() As String
        Return If(cyr(6483), cys(6483, 0, 0))
    End Function
    Public Shared Function moi() As String
        Return If(cyr(6484), cys(6484, 0, 0))
    End Function
    Public Shared Function moj() As String
        Return If(cyr(6485), cys(6485, 0, 0))
    End Function
    Public Shared Function mok() As String
        Return If(cyr(6486), cys(6486, 0, 0))
    End Function
    Public Shared Function mol() As String
        Return If(cyr(6487), cys(6487, 0, 0))
    End Function
    Public Shared Function mom() As String
        Return If(cyr(6488), cys(6488, 0, 0))
    End Function
    Public Shared Function mon() As String
        Return If(cyr(6489), cys(6489, 0, 0))
    End Function
    Public Shared Function moo() As String
        Return If(cyr(6490), cys(6490, 0, 0))
    End Function
    Public Shared Function mop() As String
        Return If(cyr(6491), cys(6491, 0, 0))
    End Function
    Public Shared Function moq() As String
        Return If(cyr(6492), cys(6492, 0, 0))
    End Function
    Public Shared Function mor() As String
        Return If(cyr(6493), cys(6493, 0, 0))
    End Function
    Public Shared Function mos() As String
        Return If(cyr(6494), cys(6494, 0, 0))
    End Function
    Public Shared Function mot() As String
        Return If(cyr(6495), cys(6495, 0, 0))
    End Function
    Public Shared Function mov() As String
        Return If(cyr(6497), cys(6497, 0, 0))
    End Function
    Public Shared Function mow() As String
        Return If(cyr(6498), cys(6498, 0, 0))
    End Function
    Public Shared Function mox() As String
        Return If(cyr(6499), cys(6499, 0, 0))
    End Function
    Public Shared Function moy() As String
        Return If(cyr(6500), cys(6500, 0, 0))
    End Function
    Public Shared Function moz() As String
        Return If(cyr(6501), cys(6501, 0, 0))
    End Function
    Public Shared Function mpa() As String
        Return If(cyr(6502), cys(6502, 0, 0))
    End Function
    Public Shared Function mpb() As String
        Return If(cyr(6503), cys(6503, 0, 0))
    End Function
    Public Shared Function mpc() As String
        Return If(cyr(6504), cys(6504, 0, 0))
    End Function
    Public Shared Function mpd() As String
        Return If(cyr(6505), cys(6505, 0, 0))
    End Function
    Public Shared Function mpe() As String
        Return If(cyr(6506), cys(6506, 0, 0))
    End Function
    Public Shared Function mpf() As String
        Return If(cyr(6507), cys(6507, 0, 0))
    End Function
    Public Shared Function mpi() As String
        Return If(cyr(6510), cys(6510, 0, 0))
    End Function
    Public Shared Function mpk() As String
        Return If(cyr(6512), cys(6512, 0, 0))
    End Function
    Public Shared Function mpl() As String
        Return If(cyr(6513), cys(6513, 0, 0))
    End Function
    Public Shared Function mpo() As String
        Return If(cyr(6516), cys(6516, 0, 0))
    End Function
    Public Shared Function mpp() As String
        Return If(cyr(6517), cys(6517, 0, 0))
    End Function
End Class
End Namespace
