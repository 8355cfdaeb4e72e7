Imports FenneRel
Namespace Global.a
Partial Friend Class ay

    ''' <summary>
    ''' Shared slot array read by every GetText method below, indexed by the number in each method's
    ''' name. It is declared without a size, so it must be allocated with at least 1281 elements
    ''' (indexes 0 through 1280) before any of these methods runs. If the array is Nothing, the
    ''' first read throws NullReferenceException. If it is shorter, a read past its end throws
    ''' IndexOutOfRangeException. Because it is Friend and Shared, any code in the assembly can set
    ''' a slot, and the matching method then returns that value unchanged without calling cys.
    ''' </summary>
    Friend Shared cyr() As String

    ''' <summary>
    ''' Every GetText method follows one pattern: return the slot if it holds a string, otherwise
    ''' call cys with the same index, a start value and a length. When an entry is added or moved,
    ''' three numbers must stay equal: the number in the method name, the cyr index and the first
    ''' argument to cys. A mismatch returns or fills another entry's slot.
    ''' </summary>
    Public Shared Function egd() As String
        ' The two-operand If evaluates cys only when cyr(863) is Nothing. An empty string is not
        ' Nothing, so a slot holding "" is returned without calling cys. This method never writes
        ' the slot itself, so later calls skip cys only once a string has been stored there.
        ' Nothing here serialises callers, so two threads that both find the slot empty will each
        ' call cys.
        Return If(cyr(863), cys(863, 72966, 4))
    End Function
    ''' <summary>
    ''' Traced through cys as it stands: on the first call cyr(864) is still Nothing, so cys
    ''' computes ChrW(&amp;HE000 + 864), which is code point 58208 (U+E360), stores it in cyr(864)
    ''' and returns it. Every later call takes the first operand of If and returns that stored
    ''' string, so cys runs once per slot unless something clears the slot.
    ''' </summary>
    Public Shared Function ege() As String
        ' Start values are chained: each one equals the previous call's start plus its length,
        ' here 72966 + 4 = 72970. The ranges are therefore adjacent and never overlap. Changing
        ' one length means shifting the start of every later entry by the same amount.
        Return If(cyr(864), cys(864, 72970, 9))
    End Function
    ''' <summary>
    ''' Only the index shapes the result. cys adds it to &amp;HE000, giving 58209 (U+E361) for 865,
    ''' and its body never reads the start 72979 or the length 7. Editing those two arguments
    ''' therefore leaves the returned text unchanged, while editing the index changes both the slot
    ''' that is read and the character produced.
    ''' </summary>
    Public Shared Function egf() As String
        ' The write that fills cyr(865) happens inside cys, as a side effect of evaluating the
        ' second operand, so this line itself only reads the slot. Once the slot is filled, the If
        ' short-circuits and cys is not entered again.
        Return If(cyr(865), cys(865, 72979, 7))
    End Function
    Public Shared Function egg() As String
        ' The character is &HE000 plus the index, so adjacent indexes give adjacent code points.
        ' 866 yields U+E362, one above egf's U+E361 and one below egh's U+E363.
        Return If(cyr(866), cys(866, 72986, 8))
    End Function
    Public Shared Function egh() As String
        ' A length argument of 10 does not make the result ten characters long. cys always returns
        ' a one-character string, here U+E363 (57344 + 867 = 58211).
        Return If(cyr(867), cys(867, 72994, 10))
    End Function
    ''' <summary>
    ''' cyr is Friend, so any code in the assembly can put its own string into cyr(868) first, and
    ''' this accessor will then return that string unchanged. Setting the slot back to Nothing
    ''' reopens the path into cys, which rebuilds the same U+E364 and stores it again.
    ''' </summary>
    Public Shared Function egi() As String
        Return If(cyr(868), cys(868, 73004, 8))
    End Function
    Public Shared Function egj() As String
        ' After the first call, the If returns the reference already held in cyr(869), so repeated
        ' calls hand out the same String object, U+E365. Only the first call allocates, when cys
        ' converts the Char from ChrW into a String.
        Return If(cyr(869), cys(869, 73012, 4))
    End Function
    ''' <summary>
    ''' On a cold call, cyr(870) is read twice: once by the If test below and once by the Return
    ''' inside cys right after its assignment. The value handed back is whatever the slot holds at
    ''' that second read, normally the U+E366 just stored.
    ''' </summary>
    Public Shared Function egk() As String
        Return If(cyr(870), cys(870, 73016, 6))
    End Function
    Public Shared Function egl() As String
        ' 871 − 863 = 8, so this returns U+E367, eight code points after egd's U+E35F. In general,
        ' the gap between any two accessors' results equals the gap between their indexes.
        Return If(cyr(871), cys(871, 73022, 6))
    End Function
    Public Shared Function egm() As String
        ' The chain checks out here, since 73028 + 4 = 73032 is the start egn passes. The result
        ' is still U+E368 (57344 + 872 = 58216), fixed by the index alone.
        Return If(cyr(872), cys(872, 73028, 4))
    End Function
    Public Shared Function egn() As String
        Return If(cyr(873), cys(873, 73032, 6))
    End Function
    Public Shared Function ego() As String
        ' In hex, 874 is 0x36A, so adding &HE000 gives U+E36A (decimal 58218). The 15 passed as
        ' length does not make the string longer than one character.
        Return If(cyr(874), cys(874, 73038, 15))
    End Function
    ''' <summary>
    ''' Index 875 gives U+E36B (58219). This length-2 call and the length-15 call before it both end
    ''' in a one-character result, so the sizes of the ranges never show in what callers receive.
    ''' </summary>
    Public Shared Function egp() As String
        ' Length 2 is among the shortest here. The start is 73053 = 73038 + 15, carried over from
        ' entry 874.
        Return If(cyr(875), cys(875, 73053, 2))
    End Function
    ''' <summary>
    ''' If ChrW inside cys threw, the assignment to cyr(876) would not run, the slot would stay
    ''' Nothing and the exception would reach this accessor's caller. For 876 the code point 58220
    ''' (U+E36C) is well inside ChrW's range, so the call completes.
    ''' </summary>
    Public Shared Function egq() As String
        ' 73055 = 73053 + 2, and the next entry begins at 73055 + 19 = 73074.
        Return If(cyr(876), cys(876, 73055, 19))
    End Function
    Public Shared Function egr() As String
        ' 73074 + 7 = 73081 leads into egs's start. The character produced is U+E36D, from 57344 +
        ' 877 = 58221.
        Return If(cyr(877), cys(877, 73074, 7))
    End Function
    Public Shared Function egs() As String
        ' 878 maps to U+E36E. The accessors from egd on read consecutive slots 863, 864, 865 and
        ' so on, so the code points they return also run consecutively from U+E35F.
        Return If(cyr(878), cys(878, 73081, 9))
    End Function
    Public Shared Function egt() As String
        Return If(cyr(879), cys(879, 73090, 5))
    End Function
    Public Shared Function egu() As String
        ' 880 is 0x370, so the result is U+E370. The low hex digit wraps from F to 0 between egt
        ' (U+E36F) and this call, but the code points stay consecutive.
        Return If(cyr(880), cys(880, 73095, 6))
    End Function
    Public Shared Function egv() As String
        Return If(cyr(881), cys(881, 73101, 5))
    End Function
    Public Shared Function egw() As String
        ' 73106 + 7 = 73113 is egx's start. For index 882, cys returns U+E372 (58226).
        Return If(cyr(882), cys(882, 73106, 7))
    End Function
    Public Shared Function egx() As String
        Return If(cyr(883), cys(883, 73113, 7))
    End Function
    Public Shared Function egy() As String
        Return If(cyr(884), cys(884, 73120, 5))
    End Function
    Public Shared Function egz() As String
        Return If(cyr(885), cys(885, 73125, 6))
    End Function
    Public Shared Function eha() As String
        ' Length 3 and index 886: cys returns the single character U+E376 (58230), and 73131 + 3 =
        ' 73134 is where ehb's range begins.
        Return If(cyr(886), cys(886, 73131, 3))
    End Function
    Public Shared Function ehb() As String
        ' 73134 + 12 = 73146 matches ehc's start. The character for index 887 is U+E377.
        Return If(cyr(887), cys(887, 73134, 12))
    End Function
    Public Shared Function ehc() As String
        ' 73146 + 17 = 73163 is ehd's start. On the first call, cyr(888) receives U+E378.
        Return If(cyr(888), cys(888, 73146, 17))
    End Function
    ''' <summary>
    ''' Entries 889 and 890 both have length 3 (starts 73163 and 73166), yet they return different
    ''' characters, U+E379 and U+E37A, because the index is the only argument cys uses.
    ''' </summary>
    Public Shared Function ehd() As String
        Return If(cyr(889), cys(889, 73163, 3))
    End Function
    Public Shared Function ehe() As String
        Return If(cyr(890), cys(890, 73166, 3))
    End Function
    Public Shared Function ehf() As String
        ' 73169 + 6 = 73175 is ehg's start. 891 is 0x37B, giving U+E37B.
        Return If(cyr(891), cys(891, 73169, 6))
    End Function
    Public Shared Function ehg() As String
        Return If(cyr(892), cys(892, 73175, 3))
    End Function
    ''' <summary>
    ''' The six accessors in this equal-length run still return different characters: 893 gives
    ''' U+E37D, and each following one adds one, up to U+E382 for 898.
    ''' </summary>
    Public Shared Function ehh() As String
        ' Entries 893 to 898 all have length 3, so their starts step by 3: 73178, 73181 and so on
        ' up to 73193.
        Return If(cyr(893), cys(893, 73178, 3))
    End Function
    Public Shared Function ehi() As String
        Return If(cyr(894), cys(894, 73181, 3))
    End Function
    Public Shared Function ehj() As String
        Return If(cyr(895), cys(895, 73184, 3))
    End Function
    Public Shared Function ehk() As String
        Return If(cyr(896), cys(896, 73187, 3))
    End Function
    Public Shared Function ehl() As String
        Return If(cyr(897), cys(897, 73190, 3))
    End Function
    Public Shared Function ehm() As String
        Return If(cyr(898), cys(898, 73193, 3))
    End Function
    Public Shared Function ehn() As String
        ' 73196 + 7 = 73203 is eho's start. Index 899 yields U+E383, decimal 58243.
        Return If(cyr(899), cys(899, 73196, 7))
    End Function
    Public Shared Function eho() As String
        ' 900 is 0x384, so the result is U+E384. 73203 + 12 = 73215 is where ehp begins.
        Return If(cyr(900), cys(900, 73203, 12))
    End Function
    ''' <summary>
    ''' The ten accessors from here share one length, but their results run from U+E385 for 901 to
    ''' U+E38E for 910, one code point per index.
    ''' </summary>
    Public Shared Function ehp() As String
        ' Entries 901 to 910 all have length 7, so their starts run from 73215 to 73215 + 9 × 7 =
        ' 73278.
        Return If(cyr(901), cys(901, 73215, 7))
    End Function
    Public Shared Function ehq() As String
        Return If(cyr(902), cys(902, 73222, 7))
    End Function
    Public Shared Function ehr() As String
        Return If(cyr(903), cys(903, 73229, 7))
    End Function
    Public Shared Function ehs() As String
        Return If(cyr(904), cys(904, 73236, 7))
    End Function
    Public Shared Function eht() As String
        Return If(cyr(905), cys(905, 73243, 7))
    End Function
    Public Shared Function ehu() As String
        Return If(cyr(906), cys(906, 73250, 7))
    End Function
    Public Shared Function ehv() As String
        Return If(cyr(907), cys(907, 73257, 7))
    End Function
    Public Shared Function ehw() As String
        Return If(cyr(908), cys(908, 73264, 7))
    End Function
    Public Shared Function ehx() As String
        Return If(cyr(909), cys(909, 73271, 7))
    End Function
    Public Shared Function ehy() As String
        ' This is the last of the equal-length run. U+E38E comes from 57344 + 910 = 58254, and
        ' 73278 + 7 = 73285 is ehz's start.
        Return If(cyr(910), cys(910, 73278, 7))
    End Function
    Public Shared Function ehz() As String
        ' 73285 + 11 = 73296 is eia's start. After the first call, cyr(911) holds U+E38F.
        Return If(cyr(911), cys(911, 73285, 11))
    End Function
    Public Shared Function eia() As String
        Return If(cyr(912), cys(912, 73296, 8))
    End Function
    Public Shared Function eib() As String
        Return If(cyr(913), cys(913, 73304, 6))
    End Function
    Public Shared Function eic() As String
        ' A length of 16 follows lengths of 8 and 6: 73304 + 6 = 73310 is this start, and 73310 +
        ' 16 = 73326 is eid's. The character is U+E392.
        Return If(cyr(914), cys(914, 73310, 16))
    End Function
    Public Shared Function eid() As String
        Return If(cyr(915), cys(915, 73326, 3))
    End Function
    Public Shared Function eie() As String
        Return If(cyr(916), cys(916, 73329, 3))
    End Function
    Public Shared Function eif() As String
        Return If(cyr(917), cys(917, 73332, 9))
    End Function
    Public Shared Function eig() As String
        ' eig and eih both pass length 13, starting at 73341 and 73354 (73341 + 13). Their results
        ' are U+E396 and U+E397.
        Return If(cyr(918), cys(918, 73341, 13))
    End Function
    Public Shared Function eih() As String
        Return If(cyr(919), cys(919, 73354, 13))
    End Function
    Public Shared Function eii() As String
        ' 73354 + 13 = 73367 is this start. Index 920 gives 58264, U+E398.
        Return If(cyr(920), cys(920, 73367, 4))
    End Function
    Public Shared Function eij() As String
        Return If(cyr(921), cys(921, 73371, 6))
    End Function
    Public Shared Function eik() As String
        Return If(cyr(922), cys(922, 73377, 7))
    End Function
    Public Shared Function eil() As String
        Return If(cyr(923), cys(923, 73384, 6))
    End Function
    Public Shared Function eim() As String
        Return If(cyr(924), cys(924, 73390, 7))
    End Function
    Public Shared Function ein() As String
        Return If(cyr(925), cys(925, 73397, 10))
    End Function
    Public Shared Function eio() As String
        Return If(cyr(926), cys(926, 73407, 14))
    End Function
    Public Shared Function eip() As String
        ' With length 18, 73421 + 18 = 73439 is eiq's start. 927 is 0x39F, so the code point is
        ' U+E39F, the last one before the hex digit carries to U+E3A0 for 928.
        Return If(cyr(927), cys(927, 73421, 18))
    End Function
    Public Shared Function eiq() As String
        Return If(cyr(928), cys(928, 73439, 9))
    End Function
    Public Shared Function eir() As String
        Return If(cyr(929), cys(929, 73448, 10))
    End Function
    Public Shared Function eis() As String
        Return If(cyr(930), cys(930, 73458, 3))
    End Function
    Public Shared Function eit() As String
        Return If(cyr(931), cys(931, 73461, 6))
    End Function
    Public Shared Function eiu() As String
        Return If(cyr(932), cys(932, 73467, 3))
    End Function
    Public Shared Function eiv() As String
        Return If(cyr(933), cys(933, 73470, 9))
    End Function
    Public Shared Function eiw() As String
        Return If(cyr(934), cys(934, 73479, 3))
    End Function
    Public Shared Function eix() As String
        ' Length 20 makes this one of the longer ranges so far: 73482 + 20 = 73502, eiy's start.
        ' The returned text is still one character, U+E3A7.
        Return If(cyr(935), cys(935, 73482, 20))
    End Function
    Public Shared Function eiy() As String
        Return If(cyr(936), cys(936, 73502, 13))
    End Function
    Public Shared Function eiz() As String
        Return If(cyr(937), cys(937, 73515, 8))
    End Function
    Public Shared Function eja() As String
        Return If(cyr(938), cys(938, 73523, 10))
    End Function
    Public Shared Function ejb() As String
        Return If(cyr(939), cys(939, 73533, 6))
    End Function
    Public Shared Function ejc() As String
        ' ejb and ejc both pass length 6 (starts 73533 and 73539). Their characters are U+E3AB and
        ' U+E3AC.
        Return If(cyr(940), cys(940, 73539, 6))
    End Function
    Public Shared Function ejd() As String
        Return If(cyr(941), cys(941, 73545, 4))
    End Function
    Public Shared Function eje() As String
        Return If(cyr(942), cys(942, 73549, 12))
    End Function
    Public Shared Function ejf() As String
        Return If(cyr(943), cys(943, 73561, 11))
    End Function
    Public Shared Function ejg() As String
        ' 73572 + 12 = 73584 is ejh's start. 944 is 0x3B0, giving U+E3B0.
        Return If(cyr(944), cys(944, 73572, 12))
    End Function
    Public Shared Function ejh() As String
        Return If(cyr(945), cys(945, 73584, 8))
    End Function
    Public Shared Function eji() As String
        Return If(cyr(946), cys(946, 73592, 6))
    End Function
    Public Shared Function ejj() As String
        Return If(cyr(947), cys(947, 73598, 8))
    End Function
    Public Shared Function ejk() As String
        Return If(cyr(948), cys(948, 73606, 13))
    End Function
    Public Shared Function ejl() As String
        Return If(cyr(949), cys(949, 73619, 12))
    End Function
    Public Shared Function ejm() As String
        Return If(cyr(950), cys(950, 73631, 10))
    End Function
    Public Shared Function ejn() As String
        Return If(cyr(951), cys(951, 73641, 7))
    End Function
    Public Shared Function ejo() As String
        Return If(cyr(952), cys(952, 73648, 11))
    End Function
    Public Shared Function ejp() As String
        ' With length 21, 73659 + 21 = 73680 is ejq's start. 57344 + 953 = 58297, which is U+E3B9.
        Return If(cyr(953), cys(953, 73659, 21))
    End Function
    Public Shared Function ejq() As String
        Return If(cyr(954), cys(954, 73680, 14))
    End Function
    Public Shared Function ejr() As String
        Return If(cyr(955), cys(955, 73694, 7))
    End Function
    Public Shared Function ejs() As String
        Return If(cyr(956), cys(956, 73701, 4))
    End Function
    Public Shared Function ejt() As String
        Return If(cyr(957), cys(957, 73705, 7))
    End Function
    Public Shared Function eju() As String
        Return If(cyr(958), cys(958, 73712, 8))
    End Function
    Public Shared Function ejv() As String
        Return If(cyr(959), cys(959, 73720, 14))
    End Function
    Public Shared Function ejw() As String
        ' 73734 + 13 = 73747 leads to ejx. For 960 (0x3C0), the character is U+E3C0.
        Return If(cyr(960), cys(960, 73734, 13))
    End Function
    Public Shared Function ejx() As String
        Return If(cyr(961), cys(961, 73747, 10))
    End Function
    Public Shared Function ejy() As String
        Return If(cyr(962), cys(962, 73757, 6))
    End Function
    Public Shared Function ejz() As String
        Return If(cyr(963), cys(963, 73763, 16))
    End Function
    Public Shared Function eka() As String
        ' Length 22 is the longest so far in the file: 73779 + 22 = 73801 is ekb's start. The
        ' result is U+E3C4 (58308).
        Return If(cyr(964), cys(964, 73779, 22))
    End Function
    Public Shared Function ekb() As String
        ' 73801 + 20 = 73821 is ekc's start. Index 965 yields U+E3C5, one above eka's result.
        Return If(cyr(965), cys(965, 73801, 20))
    End Function
    Public Shared Function ekc() As String
        Return If(cyr(966), cys(966, 73821, 16))
    End Function
    Public Shared Function ekd() As String
        ' With length 21, 73837 + 21 = 73858 is eke's start. 967 is 0x3C7, so cyr(967) is filled
        ' with U+E3C7.
        Return If(cyr(967), cys(967, 73837, 21))
    End Function
    Public Shared Function eke() As String
        Return If(cyr(968), cys(968, 73858, 19))
    End Function
    Public Shared Function ekf() As String
        Return If(cyr(969), cys(969, 73877, 18))
    End Function
    ''' <summary>
    ''' Twenty-nine positions in its range, but one character in its result: U+E3CA, from 970 =
    ''' 0x3CA.
    ''' </summary>
    Public Shared Function ekg() As String
        ' Length 29 is the longest in this stretch. The start is 73895 = 73877 + 18, and entry 971
        ' begins at 73895 + 29 = 73924.
        Return If(cyr(970), cys(970, 73895, 29))
    End Function
    ''' <summary>
    ''' Five accessors share this length and still return five different results: U+E3CB here,
    ''' through U+E3CF for 975.
    ''' </summary>
    Public Shared Function ekh() As String
        ' Entries 971 to 975 all have length 10, so their starts are 73924, 73934, 73944, 73954
        ' and 73964.
        Return If(cyr(971), cys(971, 73924, 10))
    End Function
    Public Shared Function eki() As String
        Return If(cyr(972), cys(972, 73934, 10))
    End Function
    Public Shared Function ekj() As String
        Return If(cyr(973), cys(973, 73944, 10))
    End Function
    Public Shared Function ekk() As String
        Return If(cyr(974), cys(974, 73954, 10))
    End Function
    Public Shared Function ekl() As String
        Return If(cyr(975), cys(975, 73964, 10))
    End Function
    Public Shared Function ekm() As String
        ' 73974 + 5 = 73979 is ekn's start. 976 is 0x3D0, so the result is U+E3D0.
        Return If(cyr(976), cys(976, 73974, 5))
    End Function
    Public Shared Function ekn() As String
        Return If(cyr(977), cys(977, 73979, 10))
    End Function
    Public Shared Function eko() As String
        Return If(cyr(978), cys(978, 73989, 5))
    End Function
    Public Shared Function ekp() As String
        Return If(cyr(979), cys(979, 73994, 5))
    End Function
    Public Shared Function ekq() As String
        Return If(cyr(980), cys(980, 73999, 4))
    End Function
    Public Shared Function ekr() As String
        Return If(cyr(981), cys(981, 74003, 6))
    End Function
    Public Shared Function eks() As String
        Return If(cyr(982), cys(982, 74009, 6))
    End Function
    Public Shared Function ekt() As String
        ' 74015 + 3 = 74018 is eku's start. Index 983 gives U+E3D7 (58327).
        Return If(cyr(983), cys(983, 74015, 3))
    End Function
    Public Shared Function eku() As String
        Return If(cyr(984), cys(984, 74018, 10))
    End Function
    Public Shared Function ekv() As String
        Return If(cyr(985), cys(985, 74028, 9))
    End Function
    Public Shared Function ekw() As String
        Return If(cyr(986), cys(986, 74037, 10))
    End Function
    Public Shared Function ekx() As String
        Return If(cyr(987), cys(987, 74047, 9))
    End Function
    Public Shared Function eky() As String
        Return If(cyr(988), cys(988, 74056, 3))
    End Function
    Public Shared Function ekz() As String
        Return If(cyr(989), cys(989, 74059, 7))
    End Function
    Public Shared Function ela() As String
        ' 74066 + 5 = 74071 starts elb. On the first call, cyr(990) receives U+E3DE.
        Return If(cyr(990), cys(990, 74066, 5))
    End Function
    Public Shared Function elb() As String
        Return If(cyr(991), cys(991, 74071, 10))
    End Function
    Public Shared Function elc() As String
        ' With length 15, 74081 + 15 = 74096 is eld's start. The character is U+E3E0.
        Return If(cyr(992), cys(992, 74081, 15))
    End Function
    Public Shared Function eld() As String
        Return If(cyr(993), cys(993, 74096, 7))
    End Function
    Public Shared Function ele() As String
        Return If(cyr(994), cys(994, 74103, 10))
    End Function
    Public Shared Function elf() As String
        Return If(cyr(995), cys(995, 74113, 14))
    End Function
    Public Shared Function elg() As String
        Return If(cyr(996), cys(996, 74127, 10))
    End Function
    Public Shared Function elh() As String
        Return If(cyr(997), cys(997, 74137, 9))
    End Function
    Public Shared Function eli() As String
        Return If(cyr(998), cys(998, 74146, 11))
    End Function
    Public Shared Function elj() As String
        ' eli and elj share length 11 (starts 74146 and 74157). Index 999 yields U+E3E7, decimal
        ' 58343.
        Return If(cyr(999), cys(999, 74157, 11))
    End Function
    ''' <summary>
    ''' Four-digit indexes follow the same rule: 57344 + 1000 = 58344, which is U+E3E8.
    ''' </summary>
    Public Shared Function elk() As String
        ' The chaining continues across the change to four-digit names: 74168 = 74157 + 11 from
        ' entry 999.
        Return If(cyr(1000), cys(1000, 74168, 11))
    End Function
    Public Shared Function ell() As String
        Return If(cyr(1001), cys(1001, 74179, 13))
    End Function
    Public Shared Function elm() As String
        ' ell and elm share length 13 (starts 74179 and 74192). Their results are U+E3E9 and
        ' U+E3EA.
        Return If(cyr(1002), cys(1002, 74192, 13))
    End Function
    Public Shared Function eln() As String
        Return If(cyr(1003), cys(1003, 74205, 10))
    End Function
    Public Shared Function elo() As String
        Return If(cyr(1004), cys(1004, 74215, 13))
    End Function
    Public Shared Function elp() As String
        Return If(cyr(1005), cys(1005, 74228, 13))
    End Function
    Public Shared Function elq() As String
        Return If(cyr(1006), cys(1006, 74241, 7))
    End Function
    Public Shared Function elr() As String
        Return If(cyr(1007), cys(1007, 74248, 6))
    End Function
    Public Shared Function els() As String
        Return If(cyr(1008), cys(1008, 74254, 8))
    End Function
    Public Shared Function elt() As String
        Return If(cyr(1009), cys(1009, 74262, 5))
    End Function
    Public Shared Function elu() As String
        Return If(cyr(1010), cys(1010, 74267, 7))
    End Function
    Public Shared Function elv() As String
        Return If(cyr(1011), cys(1011, 74274, 8))
    End Function
    Public Shared Function elw() As String
        Return If(cyr(1012), cys(1012, 74282, 6))
    End Function
    Public Shared Function elx() As String
        Return If(cyr(1013), cys(1013, 74288, 7))
    End Function
    Public Shared Function ely() As String
        ' With length 2, 74295 + 2 = 74297 is elz's start. 1014 is 0x3F6, so the result is U+E3F6.
        Return If(cyr(1014), cys(1014, 74295, 2))
    End Function
    Public Shared Function elz() As String
        Return If(cyr(1015), cys(1015, 74297, 3))
    End Function
    Public Shared Function ema() As String
        Return If(cyr(1016), cys(1016, 74300, 3))
    End Function
    Public Shared Function emb() As String
        Return If(cyr(1017), cys(1017, 74303, 9))
    End Function
    Public Shared Function emc() As String
        Return If(cyr(1018), cys(1018, 74312, 5))
    End Function
    Public Shared Function emd() As String
        Return If(cyr(1019), cys(1019, 74317, 3))
    End Function
    Public Shared Function eme() As String
        Return If(cyr(1020), cys(1020, 74320, 9))
    End Function
    Public Shared Function emf() As String
        Return If(cyr(1021), cys(1021, 74329, 13))
    End Function
    Public Shared Function emg() As String
        ' 74342 + 17 = 74359 is emh's start. Index 1022 returns U+E3FE.
        Return If(cyr(1022), cys(1022, 74342, 17))
    End Function
    Public Shared Function emh() As String
        ' 74359 + 18 = 74377 is emi's start. 1023 is 0x3FF, the last index before the third hex
        ' digit carries.
        Return If(cyr(1023), cys(1023, 74359, 18))
    End Function
    Public Shared Function emi() As String
        ' 1024 is 0x400, so the character is U+E400 (58368). 74377 + 7 = 74384 is emj's start.
        Return If(cyr(1024), cys(1024, 74377, 7))
    End Function
    Public Shared Function emj() As String
        Return If(cyr(1025), cys(1025, 74384, 10))
    End Function
    Public Shared Function emk() As String
        Return If(cyr(1026), cys(1026, 74394, 7))
    End Function
    Public Shared Function eml() As String
        Return If(cyr(1027), cys(1027, 74401, 8))
    End Function
    Public Shared Function emm() As String
        Return If(cyr(1028), cys(1028, 74409, 15))
    End Function
    Public Shared Function emn() As String
        Return If(cyr(1029), cys(1029, 74424, 14))
    End Function
    Public Shared Function emo() As String
        Return If(cyr(1030), cys(1030, 74438, 18))
    End Function
    Public Shared Function emp() As String
        ' emo and emp both pass length 18 (starts 74438 and 74456). They return U+E406 and U+E407.
        Return If(cyr(1031), cys(1031, 74456, 18))
    End Function
    Public Shared Function emq() As String
        Return If(cyr(1032), cys(1032, 74474, 3))
    End Function
    Public Shared Function emr() As String
        Return If(cyr(1033), cys(1033, 74477, 8))
    End Function
    Public Shared Function ems() As String
        Return If(cyr(1034), cys(1034, 74485, 11))
    End Function
    Public Shared Function emt() As String
        Return If(cyr(1035), cys(1035, 74496, 10))
    End Function
    Public Shared Function emu() As String
        Return If(cyr(1036), cys(1036, 74506, 4))
    End Function
    Public Shared Function emv() As String
        Return If(cyr(1037), cys(1037, 74510, 3))
    End Function
    Public Shared Function emw() As String
        Return If(cyr(1038), cys(1038, 74513, 6))
    End Function
    Public Shared Function emx() As String
        Return If(cyr(1039), cys(1039, 74519, 7))
    End Function
    Public Shared Function emy() As String
        Return If(cyr(1040), cys(1040, 74526, 6))
    End Function
    Public Shared Function emz() As String
        Return If(cyr(1041), cys(1041, 74532, 6))
    End Function
    Public Shared Function ena() As String
        Return If(cyr(1042), cys(1042, 74538, 10))
    End Function
    Public Shared Function enb() As String
        Return If(cyr(1043), cys(1043, 74548, 5))
    End Function
    Public Shared Function enc() As String
        Return If(cyr(1044), cys(1044, 74553, 7))
    End Function
    ''' <summary>
    ''' The square brackets are needed because End is a Visual Basic keyword; they are not part of
    ''' the member's name. Index 1045 gives U+E415, and 74560 + 13 = 74573 is ene's start.
    ''' </summary>
    Public Shared Function [end]() As String
        Return If(cyr(1045), cys(1045, 74560, 13))
    End Function
    Public Shared Function ene() As String
        Return If(cyr(1046), cys(1046, 74573, 5))
    End Function
    Public Shared Function enf() As String
        Return If(cyr(1047), cys(1047, 74578, 7))
    End Function
    Public Shared Function eng() As String
        Return If(cyr(1048), cys(1048, 74585, 6))
    End Function
    Public Shared Function enh() As String
        Return If(cyr(1049), cys(1049, 74591, 8))
    End Function
    Public Shared Function eni() As String
        ' With length 18, 74599 + 18 = 74617 is enj's start. 1050 is 0x41A, giving U+E41A.
        Return If(cyr(1050), cys(1050, 74599, 18))
    End Function
    Public Shared Function enj() As String
        ' With length 20, 74617 + 20 = 74637 is enk's start. Index 1051 produces U+E41B.
        Return If(cyr(1051), cys(1051, 74617, 20))
    End Function
    Public Shared Function enk() As String
        Return If(cyr(1052), cys(1052, 74637, 4))
    End Function
    Public Shared Function enl() As String
        Return If(cyr(1053), cys(1053, 74641, 4))
    End Function
    Public Shared Function enm() As String
        Return If(cyr(1054), cys(1054, 74645, 19))
    End Function
    ''' <summary>
    ''' The result is U+E41F, from 57344 + 1055 = 58399.
    ''' </summary>
    Public Shared Function enn() As String
        ' The start is 74664 = 74645 + 19, and entry 1056 begins at 74664 + 23 = 74687.
        Return If(cyr(1055), cys(1055, 74664, 23))
    End Function
    Public Shared Function eno() As String
        Return If(cyr(1056), cys(1056, 74687, 10))
    End Function
    Public Shared Function enp() As String
        Return If(cyr(1057), cys(1057, 74697, 3))
    End Function
    Public Shared Function enq() As String
        Return If(cyr(1058), cys(1058, 74700, 6))
    End Function
    Public Shared Function enr() As String
        Return If(cyr(1059), cys(1059, 74706, 4))
    End Function
    Public Shared Function ens() As String
        Return If(cyr(1060), cys(1060, 74710, 3))
    End Function
    Public Shared Function ent() As String
        Return If(cyr(1061), cys(1061, 74713, 4))
    End Function
    Public Shared Function enu() As String
        Return If(cyr(1062), cys(1062, 74717, 2))
    End Function
    Public Shared Function env() As String
        Return If(cyr(1063), cys(1063, 74719, 3))
    End Function
    Public Shared Function enw() As String
        Return If(cyr(1064), cys(1064, 74722, 8))
    End Function
    Public Shared Function enx() As String
        Return If(cyr(1065), cys(1065, 74730, 6))
    End Function
    Public Shared Function eny() As String
        Return If(cyr(1066), cys(1066, 74736, 3))
    End Function
    Public Shared Function enz() As String
        Return If(cyr(1067), cys(1067, 74739, 6))
    End Function
    Public Shared Function eoa() As String
        Return If(cyr(1068), cys(1068, 74745, 5))
    End Function
    Public Shared Function eob() As String
        Return If(cyr(1069), cys(1069, 74750, 12))
    End Function
    Public Shared Function eoc() As String
        Return If(cyr(1070), cys(1070, 74762, 9))
    End Function
    Public Shared Function eod() As String
        Return If(cyr(1071), cys(1071, 74771, 5))
    End Function
    Public Shared Function eoe() As String
        Return If(cyr(1072), cys(1072, 74776, 10))
    End Function
    Public Shared Function eof() As String
        ' Index 1073 yields U+E431 (58417). 74786 + 9 = 74795 is eog's start.
        Return If(cyr(1073), cys(1073, 74786, 9))
    End Function
    Public Shared Function eog() As String
        Return If(cyr(1074), cys(1074, 74795, 3))
    End Function
    Public Shared Function eoh() As String
        Return If(cyr(1075), cys(1075, 74798, 12))
    End Function
    Public Shared Function eoi() As String
        Return If(cyr(1076), cys(1076, 74810, 3))
    End Function
    Public Shared Function eoj() As String
        Return If(cyr(1077), cys(1077, 74813, 4))
    End Function
    Public Shared Function eok() As String
        Return If(cyr(1078), cys(1078, 74817, 3))
    End Function
    Public Shared Function eol() As String
        Return If(cyr(1079), cys(1079, 74820, 4))
    End Function
    Public Shared Function eom() As String
        ' With length 2, 74824 + 2 = 74826 is eon's start. The result for 1080 is U+E438.
        Return If(cyr(1080), cys(1080, 74824, 2))
    End Function
    Public Shared Function eon() As String
        Return If(cyr(1081), cys(1081, 74826, 3))
    End Function
    Public Shared Function eoo() As String
        Return If(cyr(1082), cys(1082, 74829, 3))
    End Function
    Public Shared Function eop() As String
        Return If(cyr(1083), cys(1083, 74832, 3))
    End Function
    Public Shared Function eoq() As String
        Return If(cyr(1084), cys(1084, 74835, 8))
    End Function
    Public Shared Function eor() As String
        ' With length 17, 74843 + 17 = 74860 is eos's start. Index 1085 gives U+E43D.
        Return If(cyr(1085), cys(1085, 74843, 17))
    End Function
    Public Shared Function eos() As String
        Return If(cyr(1086), cys(1086, 74860, 3))
    End Function
    Public Shared Function eot() As String
        Return If(cyr(1087), cys(1087, 74863, 6))
    End Function
    Public Shared Function eou() As String
        Return If(cyr(1088), cys(1088, 74869, 6))
    End Function
    Public Shared Function eov() As String
        Return If(cyr(1089), cys(1089, 74875, 17))
    End Function
    Public Shared Function eow() As String
        Return If(cyr(1090), cys(1090, 74892, 7))
    End Function
    Public Shared Function eox() As String
        Return If(cyr(1091), cys(1091, 74899, 3))
    End Function
    Public Shared Function eoy() As String
        Return If(cyr(1092), cys(1092, 74902, 3))
    End Function
    Public Shared Function eoz() As String
        Return If(cyr(1093), cys(1093, 74905, 6))
    End Function
    Public Shared Function epa() As String
        Return If(cyr(1094), cys(1094, 74911, 3))
    End Function
    Public Shared Function epb() As String
        Return If(cyr(1095), cys(1095, 74914, 7))
    End Function
    Public Shared Function epc() As String
        Return If(cyr(1096), cys(1096, 74921, 7))
    End Function
    Public Shared Function epd() As String
        Return If(cyr(1097), cys(1097, 74928, 11))
    End Function
    Public Shared Function epe() As String
        Return If(cyr(1098), cys(1098, 74939, 3))
    End Function
    Public Shared Function epf() As String
        ' With length 20, 74942 + 20 = 74962 is epg's start. 1099 yields U+E44B.
        Return If(cyr(1099), cys(1099, 74942, 20))
    End Function
    Public Shared Function epg() As String
        ' 1100 is 0x44C, giving U+E44C (58444).
        Return If(cyr(1100), cys(1100, 74962, 2))
    End Function
    ''' <summary>
    ''' Index 1101 produces U+E44D.
    ''' </summary>
    Public Shared Function eph() As String
        ' The start is 74964 = 74962 + 2, following the length-2 entry 1100, and entry 1102 begins
        ' at 74964 + 23 = 74987.
        Return If(cyr(1101), cys(1101, 74964, 23))
    End Function
    Public Shared Function epi() As String
        Return If(cyr(1102), cys(1102, 74987, 14))
    End Function
    Public Shared Function epj() As String
        Return If(cyr(1103), cys(1103, 75001, 3))
    End Function
    Public Shared Function epk() As String
        Return If(cyr(1104), cys(1104, 75004, 6))
    End Function
    Public Shared Function epl() As String
        Return If(cyr(1105), cys(1105, 75010, 4))
    End Function
    Public Shared Function epm() As String
        Return If(cyr(1106), cys(1106, 75014, 5))
    End Function
    Public Shared Function epn() As String
        Return If(cyr(1107), cys(1107, 75019, 6))
    End Function
    Public Shared Function epo() As String
        Return If(cyr(1108), cys(1108, 75025, 17))
    End Function
    Public Shared Function epp() As String
        Return If(cyr(1109), cys(1109, 75042, 8))
    End Function
    Public Shared Function epq() As String
        Return If(cyr(1110), cys(1110, 75050, 5))
    End Function
    ''' <summary>
    ''' A length of 1 gives the same kind of result as any other length: one character, here U+E457.
    ''' </summary>
    Public Shared Function epr() As String
        ' Length 1 is the smallest in the file. The start is 75055 = 75050 + 5, and entry 1112
        ' begins at 75056.
        Return If(cyr(1111), cys(1111, 75055, 1))
    End Function
    Public Shared Function eps() As String
        Return If(cyr(1112), cys(1112, 75056, 2))
    End Function
    Public Shared Function ept() As String
        Return If(cyr(1113), cys(1113, 75058, 4))
    End Function
    Public Shared Function epu() As String
        Return If(cyr(1114), cys(1114, 75062, 15))
    End Function
    Public Shared Function epv() As String
        Return If(cyr(1115), cys(1115, 75077, 10))
    End Function
    ''' <summary>
    ''' U+E45C comes from 1116 = 0x45C.
    ''' </summary>
    Public Shared Function epw() As String
        ' The start is 75087 = 75077 + 10, and entry 1117 begins at 75087 + 27 = 75114.
        Return If(cyr(1116), cys(1116, 75087, 27))
    End Function
    Public Shared Function epx() As String
        Return If(cyr(1117), cys(1117, 75114, 5))
    End Function
    ''' <summary>
    ''' Thirty-eight positions in the range, and still one character returned: U+E45E.
    ''' </summary>
    Public Shared Function epy() As String
        ' The start is 75119 = 75114 + 5, and entry 1119 begins at 75119 + 38 = 75157.
        Return If(cyr(1118), cys(1118, 75119, 38))
    End Function
    Public Shared Function epz() As String
        Return If(cyr(1119), cys(1119, 75157, 2))
    End Function
    Public Shared Function eqa() As String
        Return If(cyr(1120), cys(1120, 75159, 15))
    End Function
    ''' <summary>
    ''' The ten equal-length accessors from here return U+E461 through U+E46A, that is, 1121 through
    ''' 1130 added to &amp;HE000.
    ''' </summary>
    Public Shared Function eqb() As String
        ' Entries 1121 to 1130 all have length 5, so their starts run from 75174 to 75174 + 9 × 5
        ' = 75219.
        Return If(cyr(1121), cys(1121, 75174, 5))
    End Function
    Public Shared Function eqc() As String
        Return If(cyr(1122), cys(1122, 75179, 5))
    End Function
    Public Shared Function eqd() As String
        Return If(cyr(1123), cys(1123, 75184, 5))
    End Function
    Public Shared Function eqe() As String
        Return If(cyr(1124), cys(1124, 75189, 5))
    End Function
    Public Shared Function eqf() As String
        Return If(cyr(1125), cys(1125, 75194, 5))
    End Function
    Public Shared Function eqg() As String
        Return If(cyr(1126), cys(1126, 75199, 5))
    End Function
    Public Shared Function eqh() As String
        Return If(cyr(1127), cys(1127, 75204, 5))
    End Function
    Public Shared Function eqi() As String
        Return If(cyr(1128), cys(1128, 75209, 5))
    End Function
    Public Shared Function eqj() As String
        Return If(cyr(1129), cys(1129, 75214, 5))
    End Function
    Public Shared Function eqk() As String
        Return If(cyr(1130), cys(1130, 75219, 5))
    End Function
    Public Shared Function eql() As String
        ' 75224 + 4 = 75228 is eqm's start. Index 1131 gives U+E46B.
        Return If(cyr(1131), cys(1131, 75224, 4))
    End Function
    Public Shared Function eqm() As String
        Return If(cyr(1132), cys(1132, 75228, 11))
    End Function
    Public Shared Function eqn() As String
        Return If(cyr(1133), cys(1133, 75239, 3))
    End Function
    Public Shared Function eqo() As String
        Return If(cyr(1134), cys(1134, 75242, 10))
    End Function
    Public Shared Function eqp() As String
        Return If(cyr(1135), cys(1135, 75252, 3))
    End Function
    Public Shared Function eqq() As String
        Return If(cyr(1136), cys(1136, 75255, 8))
    End Function
    Public Shared Function eqr() As String
        Return If(cyr(1137), cys(1137, 75263, 11))
    End Function
    Public Shared Function eqs() As String
        Return If(cyr(1138), cys(1138, 75274, 7))
    End Function
    Public Shared Function eqt() As String
        Return If(cyr(1139), cys(1139, 75281, 8))
    End Function
    Public Shared Function equ() As String
        Return If(cyr(1140), cys(1140, 75289, 7))
    End Function
    Public Shared Function eqv() As String
        Return If(cyr(1141), cys(1141, 75296, 8))
    End Function
    Public Shared Function eqw() As String
        Return If(cyr(1142), cys(1142, 75304, 9))
    End Function
    Public Shared Function eqx() As String
        Return If(cyr(1143), cys(1143, 75313, 13))
    End Function
    Public Shared Function eqy() As String
        Return If(cyr(1144), cys(1144, 75326, 8))
    End Function
    Public Shared Function eqz() As String
        ' With length 15, 75334 + 15 = 75349 is era's start. Index 1145 maps to U+E479.
        Return If(cyr(1145), cys(1145, 75334, 15))
    End Function
    Public Shared Function era() As String
        Return If(cyr(1146), cys(1146, 75349, 10))
    End Function
    Public Shared Function erb() As String
        Return If(cyr(1147), cys(1147, 75359, 14))
    End Function
    Public Shared Function erc() As String
        Return If(cyr(1148), cys(1148, 75373, 9))
    End Function
    Public Shared Function erd() As String
        Return If(cyr(1149), cys(1149, 75382, 12))
    End Function
    Public Shared Function ere() As String
        ' 75394 + 15 = 75409 is erf's start. 57344 + 1150 = 58494, which is U+E47E.
        Return If(cyr(1150), cys(1150, 75394, 15))
    End Function
    Public Shared Function erf() As String
        Return If(cyr(1151), cys(1151, 75409, 11))
    End Function
    Public Shared Function erg() As String
        Return If(cyr(1152), cys(1152, 75420, 10))
    End Function
    Public Shared Function erh() As String
        Return If(cyr(1153), cys(1153, 75430, 10))
    End Function
    Public Shared Function eri() As String
        Return If(cyr(1154), cys(1154, 75440, 7))
    End Function
    Public Shared Function erj() As String
        Return If(cyr(1155), cys(1155, 75447, 8))
    End Function
    Public Shared Function erk() As String
        Return If(cyr(1156), cys(1156, 75455, 8))
    End Function
    Public Shared Function erl() As String
        Return If(cyr(1157), cys(1157, 75463, 7))
    End Function
    Public Shared Function erm() As String
        Return If(cyr(1158), cys(1158, 75470, 7))
    End Function
    Public Shared Function ern() As String
        Return If(cyr(1159), cys(1159, 75477, 5))
    End Function
    Public Shared Function ero() As String
        Return If(cyr(1160), cys(1160, 75482, 14))
    End Function
    Public Shared Function erp() As String
        Return If(cyr(1161), cys(1161, 75496, 9))
    End Function
    Public Shared Function erq() As String
        Return If(cyr(1162), cys(1162, 75505, 12))
    End Function
    ''' <summary>
    ''' The result is U+E48B, and 75517 + 7 = 75524 is ers's start.
    ''' </summary>
    Public Shared Function err() As String
        Return If(cyr(1163), cys(1163, 75517, 7))
    End Function
    Public Shared Function ers() As String
        Return If(cyr(1164), cys(1164, 75524, 7))
    End Function
    Public Shared Function ert() As String
        Return If(cyr(1165), cys(1165, 75531, 6))
    End Function
    Public Shared Function eru() As String
        Return If(cyr(1166), cys(1166, 75537, 5))
    End Function
    Public Shared Function erv() As String
        Return If(cyr(1167), cys(1167, 75542, 8))
    End Function
    Public Shared Function erw() As String
        Return If(cyr(1168), cys(1168, 75550, 15))
    End Function
    Public Shared Function erx() As String
        ' With length 21, 75565 + 21 = 75586 is ery's start. Index 1169 gives U+E491.
        Return If(cyr(1169), cys(1169, 75565, 21))
    End Function
    ''' <summary>
    ''' The nine equal-length accessors from here return U+E492 through U+E49A.
    ''' </summary>
    Public Shared Function ery() As String
        ' Entries 1170 to 1178 all have length 3, so their starts run from 75586 to 75586 + 8 × 3
        ' = 75610.
        Return If(cyr(1170), cys(1170, 75586, 3))
    End Function
    Public Shared Function erz() As String
        Return If(cyr(1171), cys(1171, 75589, 3))
    End Function
    Public Shared Function esa() As String
        Return If(cyr(1172), cys(1172, 75592, 3))
    End Function
    Public Shared Function esb() As String
        Return If(cyr(1173), cys(1173, 75595, 3))
    End Function
    Public Shared Function esc() As String
        Return If(cyr(1174), cys(1174, 75598, 3))
    End Function
    Public Shared Function esd() As String
        Return If(cyr(1175), cys(1175, 75601, 3))
    End Function
    Public Shared Function ese() As String
        Return If(cyr(1176), cys(1176, 75604, 3))
    End Function
    Public Shared Function esf() As String
        Return If(cyr(1177), cys(1177, 75607, 3))
    End Function
    Public Shared Function esg() As String
        Return If(cyr(1178), cys(1178, 75610, 3))
    End Function
    Public Shared Function esh() As String
        ' 75613 + 10 = 75623 is esi's start. Index 1179 yields U+E49B.
        Return If(cyr(1179), cys(1179, 75613, 10))
    End Function
    Public Shared Function esi() As String
        Return If(cyr(1180), cys(1180, 75623, 9))
    End Function
    Public Shared Function esj() As String
        Return If(cyr(1181), cys(1181, 75632, 11))
    End Function
    Public Shared Function esk() As String
        Return If(cyr(1182), cys(1182, 75643, 7))
    End Function
    Public Shared Function esl() As String
        Return If(cyr(1183), cys(1183, 75650, 5))
    End Function
    Public Shared Function esm() As String
        Return If(cyr(1184), cys(1184, 75655, 7))
    End Function
    Public Shared Function esn() As String
        Return If(cyr(1185), cys(1185, 75662, 12))
    End Function
    Public Shared Function eso() As String
        Return If(cyr(1186), cys(1186, 75674, 5))
    End Function
    Public Shared Function esp() As String
        ' With length 16, 75679 + 16 = 75695 is esq's start. The result is U+E4A3.
        Return If(cyr(1187), cys(1187, 75679, 16))
    End Function
    Public Shared Function esq() As String
        Return If(cyr(1188), cys(1188, 75695, 7))
    End Function
    Public Shared Function esr() As String
        Return If(cyr(1189), cys(1189, 75702, 3))
    End Function
    Public Shared Function ess() As String
        Return If(cyr(1190), cys(1190, 75705, 6))
    End Function
    Public Shared Function est() As String
        Return If(cyr(1191), cys(1191, 75711, 6))
    End Function
    ''' <summary>
    ''' For 1192 the character is U+E4A8.
    ''' </summary>
    Public Shared Function esu() As String
        ' The start is 75717 = 75711 + 6, and entry 1193 begins at 75717 + 40 = 75757.
        Return If(cyr(1192), cys(1192, 75717, 40))
    End Function
    Public Shared Function esv() As String
        Return If(cyr(1193), cys(1193, 75757, 6))
    End Function
    Public Shared Function esw() As String
        Return If(cyr(1194), cys(1194, 75763, 13))
    End Function
    ''' <summary>
    ''' Index 1195 gives U+E4AB.
    ''' </summary>
    Public Shared Function esx() As String
        ' The start is 75776 = 75763 + 13, and entry 1196 begins at 75776 + 32 = 75808.
        Return If(cyr(1195), cys(1195, 75776, 32))
    End Function
    Public Shared Function esy() As String
        Return If(cyr(1196), cys(1196, 75808, 6))
    End Function
    Public Shared Function esz() As String
        Return If(cyr(1197), cys(1197, 75814, 8))
    End Function
    Public Shared Function eta() As String
        ' With length 25, 75822 + 25 = 75847 is etb's start. 1198 gives U+E4AE.
        Return If(cyr(1198), cys(1198, 75822, 25))
    End Function
    Public Shared Function etb() As String
        Return If(cyr(1199), cys(1199, 75847, 6))
    End Function
    Public Shared Function etc() As String
        ' With length 20, 75853 + 20 = 75873 is etd's start. 1200 is 0x4B0, so the result is
        ' U+E4B0 (58544).
        Return If(cyr(1200), cys(1200, 75853, 20))
    End Function
    Public Shared Function etd() As String
        Return If(cyr(1201), cys(1201, 75873, 7))
    End Function
    Public Shared Function ete() As String
        Return If(cyr(1202), cys(1202, 75880, 10))
    End Function
    Public Shared Function etf() As String
        Return If(cyr(1203), cys(1203, 75890, 6))
    End Function
    Public Shared Function etg() As String
        Return If(cyr(1204), cys(1204, 75896, 6))
    End Function
    Public Shared Function eth() As String
        Return If(cyr(1205), cys(1205, 75902, 11))
    End Function
    Public Shared Function eti() As String
        Return If(cyr(1206), cys(1206, 75913, 10))
    End Function
    Public Shared Function etj() As String
        Return If(cyr(1207), cys(1207, 75923, 6))
    End Function
    ''' <summary>
    ''' Across all 179 positions, what callers get is one character, U+E4B8, from 57344 + 1208 =
    ''' 58552.
    ''' </summary>
    Public Shared Function etk() As String
        ' This is the second-longest range in the file. The start is 75929 = 75923 + 6, and 75929
        ' + 179 = 76108, which is exactly where entry 1209 begins.
        Return If(cyr(1208), cys(1208, 75929, 179))
    End Function
    Public Shared Function etl() As String
        Return If(cyr(1209), cys(1209, 76108, 11))
    End Function
    Public Shared Function etm() As String
        Return If(cyr(1210), cys(1210, 76119, 12))
    End Function
    Public Shared Function etn() As String
        Return If(cyr(1211), cys(1211, 76131, 9))
    End Function
    Public Shared Function eto() As String
        Return If(cyr(1212), cys(1212, 76140, 5))
    End Function
    Public Shared Function etp() As String
        ' With length 16, 76145 + 16 = 76161 is etq's start. The result is U+E4BD.
        Return If(cyr(1213), cys(1213, 76145, 16))
    End Function
    Public Shared Function etq() As String
        Return If(cyr(1214), cys(1214, 76161, 14))
    End Function
    Public Shared Function etr() As String
        Return If(cyr(1215), cys(1215, 76175, 18))
    End Function
    Public Shared Function ets() As String
        Return If(cyr(1216), cys(1216, 76193, 3))
    End Function
    Public Shared Function ett() As String
        Return If(cyr(1217), cys(1217, 76196, 3))
    End Function
    ''' <summary>
    ''' Index 1218 produces U+E4C2.
    ''' </summary>
    Public Shared Function etu() As String
        ' The start is 76199 = 76196 + 3, and entry 1219 begins at 76199 + 30 = 76229.
        Return If(cyr(1218), cys(1218, 76199, 30))
    End Function
    Public Shared Function etv() As String
        Return If(cyr(1219), cys(1219, 76229, 4))
    End Function
    Public Shared Function etw() As String
        Return If(cyr(1220), cys(1220, 76233, 6))
    End Function
    Public Shared Function etx() As String
        Return If(cyr(1221), cys(1221, 76239, 10))
    End Function
    Public Shared Function ety() As String
        Return If(cyr(1222), cys(1222, 76249, 3))
    End Function
    Public Shared Function etz() As String
        Return If(cyr(1223), cys(1223, 76252, 7))
    End Function
    ''' <summary>
    ''' Index 1224 gives U+E4C8.
    ''' </summary>
    Public Shared Function eua() As String
        ' The start is 76259 = 76252 + 7, and entry 1225 begins at 76259 + 31 = 76290.
        Return If(cyr(1224), cys(1224, 76259, 31))
    End Function
    Public Shared Function eub() As String
        Return If(cyr(1225), cys(1225, 76290, 15))
    End Function
    Public Shared Function euc() As String
        Return If(cyr(1226), cys(1226, 76305, 18))
    End Function
    ''' <summary>
    ''' For 1227 the character is U+E4CB.
    ''' </summary>
    Public Shared Function eud() As String
        ' The start is 76323 = 76305 + 18, and entry 1228 begins at 76323 + 44 = 76367.
        Return If(cyr(1227), cys(1227, 76323, 44))
    End Function
    Public Shared Function eue() As String
        Return If(cyr(1228), cys(1228, 76367, 11))
    End Function
    Public Shared Function euf() As String
        Return If(cyr(1229), cys(1229, 76378, 8))
    End Function
    Public Shared Function eug() As String
        ' With length 2, 76386 + 2 = 76388 is euh's start. Index 1230 gives U+E4CE.
        Return If(cyr(1230), cys(1230, 76386, 2))
    End Function
    Public Shared Function euh() As String
        Return If(cyr(1231), cys(1231, 76388, 5))
    End Function
    Public Shared Function eui() As String
        Return If(cyr(1232), cys(1232, 76393, 15))
    End Function
    Public Shared Function euj() As String
        Return If(cyr(1233), cys(1233, 76408, 12))
    End Function
    Public Shared Function euk() As String
        Return If(cyr(1234), cys(1234, 76420, 18))
    End Function
    Public Shared Function eul() As String
        Return If(cyr(1235), cys(1235, 76438, 10))
    End Function
    Public Shared Function eum() As String
        Return If(cyr(1236), cys(1236, 76448, 10))
    End Function
    Public Shared Function eun() As String
        Return If(cyr(1237), cys(1237, 76458, 9))
    End Function
    Public Shared Function euo() As String
        Return If(cyr(1238), cys(1238, 76467, 11))
    End Function
    Public Shared Function eup() As String
        Return If(cyr(1239), cys(1239, 76478, 8))
    End Function
    Public Shared Function euq() As String
        Return If(cyr(1240), cys(1240, 76486, 9))
    End Function
    Public Shared Function eur() As String
        Return If(cyr(1241), cys(1241, 76495, 3))
    End Function
    Public Shared Function eus() As String
        Return If(cyr(1242), cys(1242, 76498, 9))
    End Function
    Public Shared Function eut() As String
        Return If(cyr(1243), cys(1243, 76507, 3))
    End Function
    Public Shared Function euu() As String
        ' With length 16, 76510 + 16 = 76526 is euv's start. 1244 gives U+E4DC.
        Return If(cyr(1244), cys(1244, 76510, 16))
    End Function
    Public Shared Function euv() As String
        Return If(cyr(1245), cys(1245, 76526, 18))
    End Function
    Public Shared Function euw() As String
        Return If(cyr(1246), cys(1246, 76544, 17))
    End Function
    Public Shared Function eux() As String
        Return If(cyr(1247), cys(1247, 76561, 19))
    End Function
    Public Shared Function euy() As String
        Return If(cyr(1248), cys(1248, 76580, 8))
    End Function
    Public Shared Function euz() As String
        ' With length 20, 76588 + 20 = 76608 is eva's start. The result is U+E4E1.
        Return If(cyr(1249), cys(1249, 76588, 20))
    End Function
    Public Shared Function eva() As String
        Return If(cyr(1250), cys(1250, 76608, 13))
    End Function
    Public Shared Function evb() As String
        ' With length 24, 76621 + 24 = 76645 is evc's start. Index 1251 yields U+E4E3.
        Return If(cyr(1251), cys(1251, 76621, 24))
    End Function
    ''' <summary>
    ''' Index 1252 produces U+E4E4.
    ''' </summary>
    Public Shared Function evc() As String
        ' The start is 76645 = 76621 + 24, and entry 1253 begins at 76645 + 59 = 76704.
        Return If(cyr(1252), cys(1252, 76645, 59))
    End Function
    Public Shared Function evd() As String
        Return If(cyr(1253), cys(1253, 76704, 15))
    End Function
    Public Shared Function eve() As String
        Return If(cyr(1254), cys(1254, 76719, 3))
    End Function
    Public Shared Function evf() As String
        Return If(cyr(1255), cys(1255, 76722, 3))
    End Function
    Public Shared Function evg() As String
        Return If(cyr(1256), cys(1256, 76725, 18))
    End Function
    Public Shared Function evh() As String
        Return If(cyr(1257), cys(1257, 76743, 9))
    End Function
    Public Shared Function evi() As String
        Return If(cyr(1258), cys(1258, 76752, 3))
    End Function
    Public Shared Function evj() As String
        Return If(cyr(1259), cys(1259, 76755, 4))
    End Function
    Public Shared Function evk() As String
        ' With length 29, 76759 + 29 = 76788 is evl's start. 1260 yields U+E4EC.
        Return If(cyr(1260), cys(1260, 76759, 29))
    End Function
    Public Shared Function evl() As String
        Return If(cyr(1261), cys(1261, 76788, 7))
    End Function
    Public Shared Function evm() As String
        Return If(cyr(1262), cys(1262, 76795, 7))
    End Function
    Public Shared Function evn() As String
        Return If(cyr(1263), cys(1263, 76802, 18))
    End Function
    ''' <summary>
    ''' For 1264 the result is U+E4F0 (58608).
    ''' </summary>
    Public Shared Function evo() As String
        ' Length 198 is the longest range in the file. The start is 76820 = 76802 + 18, and 76820
        ' + 198 = 77018 is where entry 1265 begins.
        Return If(cyr(1264), cys(1264, 76820, 198))
    End Function
    Public Shared Function evp() As String
        Return If(cyr(1265), cys(1265, 77018, 8))
    End Function
    Public Shared Function evq() As String
        Return If(cyr(1266), cys(1266, 77026, 11))
    End Function
    ''' <summary>
    ''' Index 1267 gives U+E4F3.
    ''' </summary>
    Public Shared Function evr() As String
        ' The start is 77037 = 77026 + 11, and entry 1268 begins at 77037 + 33 = 77070.
        Return If(cyr(1267), cys(1267, 77037, 33))
    End Function
    Public Shared Function evs() As String
        Return If(cyr(1268), cys(1268, 77070, 19))
    End Function
    Public Shared Function evt() As String
        Return If(cyr(1269), cys(1269, 77089, 9))
    End Function
    Public Shared Function evu() As String
        Return If(cyr(1270), cys(1270, 77098, 12))
    End Function
    Public Shared Function evv() As String
        Return If(cyr(1271), cys(1271, 77110, 11))
    End Function
    Public Shared Function evw() As String
        Return If(cyr(1272), cys(1272, 77121, 11))
    End Function
    Public Shared Function evx() As String
        Return If(cyr(1273), cys(1273, 77132, 5))
    End Function
    Public Shared Function evy() As String
        Return If(cyr(1274), cys(1274, 77137, 5))
    End Function
    Public Shared Function evz() As String
        ' With length 23, 77142 + 23 = 77165 is ewa's start. Index 1275 gives U+E4FB.
        Return If(cyr(1275), cys(1275, 77142, 23))
    End Function
    Public Shared Function ewa() As String
        Return If(cyr(1276), cys(1276, 77165, 11))
    End Function
    Public Shared Function ewb() As String
        Return If(cyr(1277), cys(1277, 77176, 13))
    End Function
    Public Shared Function ewc() As String
        Return If(cyr(1278), cys(1278, 77189, 12))
    End Function
    Public Shared Function ewd() As String
        ' 77201 + 8 = 77209 is ewe's start. 1279 is 0x4FF, the last code point before U+E500.
        Return If(cyr(1279), cys(1279, 77201, 8))
    End Function
    ''' <summary>
    ''' Its character is U+E500, decimal 58624. The shared constructor sizes the slot array to
    ''' 15576, and many accessors below read indexes far above 1280.
    ''' </summary>
    Public Shared Function ewe() As String
        ' This is the last entry and the highest index read here, which is why cyr needs 1281
        ' elements. Its start is 77209 = 77201 + 8, and its range ends before 77209 + 20 = 77229.
        ' The whole block therefore spans 77229 − 72966 = 4263 positions, and any entry added
        ' after this one should start at 77229.
        Return If(cyr(1280), cys(1280, 77209, 20))
    End Function

    Public Shared Function dal() As String
        ' From here on, each call passes 0 for both start and length. cys reads neither, so the
        ' result is built exactly as above: index 39 gives 57344 + 39 = 57383, which is U+E027.
        Return If(cyr(39), cys(39, 0, 0))
    End Function
    Public Shared Function dan() As String
        ' Index 41 gives U+E029. dam, declared much further down, reads slot 40 and returns
        ' U+E028, which falls between this result and dal's U+E027.
        Return If(cyr(41), cys(41, 0, 0))
    End Function
    Public Shared Function dar() As String
        ' 45 is 0x2D, so on the first call cyr(45) is filled with U+E02D.
        Return If(cyr(45), cys(45, 0, 0))
    End Function
    Public Shared Function das() As String
        Return If(cyr(46), cys(46, 0, 0))
    End Function
    Public Shared Function dat() As String
        Return If(cyr(47), cys(47, 0, 0))
    End Function
    Public Shared Function dbb() As String
        ' Index 55 gives U+E037. cys writes only cyr(55), never a neighbouring slot, so filling
        ' this entry leaves dbc's slot 56 empty until dbc itself is called.
        Return If(cyr(55), cys(55, 0, 0))
    End Function
    Public Shared Function dbc() As String
        Return If(cyr(56), cys(56, 0, 0))
    End Function
    Public Shared Function dbe() As String
        ' Slot 58 receives U+E03A (57402) on the first call.
        Return If(cyr(58), cys(58, 0, 0))
    End Function
    Public Shared Function dbr() As String
        ' 57344 + 71 = 57415, which is U+E047.
        Return If(cyr(71), cys(71, 0, 0))
    End Function
    Public Shared Function dcd() As String
        Return If(cyr(83), cys(83, 0, 0))
    End Function
    Public Shared Function dce() As String
        Return If(cyr(84), cys(84, 0, 0))
    End Function
    Public Shared Function dcl() As String
        ' 91 is 0x5B, so the character is U+E05B.
        Return If(cyr(91), cys(91, 0, 0))
    End Function
    Public Shared Function ddh() As String
        ' Index 113 gives U+E071. The zero arguments are passed through unchanged and have no
        ' effect on this value.
        Return If(cyr(113), cys(113, 0, 0))
    End Function
    Public Shared Function ddj() As String
        Return If(cyr(115), cys(115, 0, 0))
    End Function
    Public Shared Function ddk() As String
        Return If(cyr(116), cys(116, 0, 0))
    End Function
    Public Shared Function ddo() As String
        Return If(cyr(120), cys(120, 0, 0))
    End Function
    Public Shared Function dds() As String
        ' dds, ddt, ddu and ddv read slots 124 to 127 and return U+E07C to U+E07F in that order.
        Return If(cyr(124), cys(124, 0, 0))
    End Function
    Public Shared Function ddt() As String
        Return If(cyr(125), cys(125, 0, 0))
    End Function
    Public Shared Function ddu() As String
        Return If(cyr(126), cys(126, 0, 0))
    End Function
    Public Shared Function ddv() As String
        ' 127 is 0x7F, giving U+E07F. The next accessor here, dee, reads 136 and jumps to U+E088.
        Return If(cyr(127), cys(127, 0, 0))
    End Function
    Public Shared Function dee() As String
        ' Index 136 yields U+E088 (57480).
        Return If(cyr(136), cys(136, 0, 0))
    End Function
    Public Shared Function dei() As String
        Return If(cyr(140), cys(140, 0, 0))
    End Function
    Public Shared Function dev() As String
        Return If(cyr(153), cys(153, 0, 0))
    End Function
    Public Shared Function dfl() As String
        ' 169 is 0xA9, so the result is U+E0A9.
        Return If(cyr(169), cys(169, 0, 0))
    End Function
    Public Shared Function dge() As String
        Return If(cyr(188), cys(188, 0, 0))
    End Function
    Public Shared Function dgf() As String
        Return If(cyr(189), cys(189, 0, 0))
    End Function
    Public Shared Function dgg() As String
        Return If(cyr(190), cys(190, 0, 0))
    End Function
    Public Shared Function dgp() As String
        ' Index 199 gives U+E0C7 (57543).
        Return If(cyr(199), cys(199, 0, 0))
    End Function
    Public Shared Function dhg() As String
        Return If(cyr(216), cys(216, 0, 0))
    End Function
    Public Shared Function dic() As String
        ' 238 is 0xEE, giving U+E0EE.
        Return If(cyr(238), cys(238, 0, 0))
    End Function
    Public Shared Function dkd() As String
        ' dkd through dki read slots 291 to 296, returning U+E123 through U+E128.
        Return If(cyr(291), cys(291, 0, 0))
    End Function
    Public Shared Function dke() As String
        Return If(cyr(292), cys(292, 0, 0))
    End Function
    Public Shared Function dkf() As String
        Return If(cyr(293), cys(293, 0, 0))
    End Function
    Public Shared Function dkg() As String
        Return If(cyr(294), cys(294, 0, 0))
    End Function
    Public Shared Function dkh() As String
        Return If(cyr(295), cys(295, 0, 0))
    End Function
    Public Shared Function dki() As String
        ' Index 296 gives U+E128, the last of its consecutive run.
        Return If(cyr(296), cys(296, 0, 0))
    End Function
    Public Shared Function dlf() As String
        Return If(cyr(319), cys(319, 0, 0))
    End Function
    Public Shared Function dll() As String
        ' 325 is 0x145, so the result is U+E145.
        Return If(cyr(325), cys(325, 0, 0))
    End Function
    Public Shared Function dnx() As String
        ' Index 389 gives U+E185. dny, declared later, reads 390 and returns the very next code
        ' point.
        Return If(cyr(389), cys(389, 0, 0))
    End Function
    Public Shared Function dpq() As String
        ' 434 is 0x1B2, giving U+E1B2. dpr, declared later, reads 435 and returns U+E1B3.
        Return If(cyr(434), cys(434, 0, 0))
    End Function
    Public Shared Function dsk() As String
        ' Index 506 gives U+E1FA. From here the slots run unbroken through 641, so the results run
        ' from U+E1FA to U+E281.
        Return If(cyr(506), cys(506, 0, 0))
    End Function
    Public Shared Function dsl() As String
        Return If(cyr(507), cys(507, 0, 0))
    End Function
    Public Shared Function dsm() As String
        Return If(cyr(508), cys(508, 0, 0))
    End Function
    Public Shared Function dsn() As String
        Return If(cyr(509), cys(509, 0, 0))
    End Function
    Public Shared Function dso() As String
        Return If(cyr(510), cys(510, 0, 0))
    End Function
    Public Shared Function dsp() As String
        Return If(cyr(511), cys(511, 0, 0))
    End Function
    Public Shared Function dsq() As String
        ' 512 is 0x200, so the result is U+E200.
        Return If(cyr(512), cys(512, 0, 0))
    End Function
    Public Shared Function dsr() As String
        Return If(cyr(513), cys(513, 0, 0))
    End Function
    Public Shared Function dss() As String
        Return If(cyr(514), cys(514, 0, 0))
    End Function
    Public Shared Function dst() As String
        Return If(cyr(515), cys(515, 0, 0))
    End Function
    Public Shared Function dsu() As String
        Return If(cyr(516), cys(516, 0, 0))
    End Function
    Public Shared Function dsv() As String
        Return If(cyr(517), cys(517, 0, 0))
    End Function
    Public Shared Function dsw() As String
        Return If(cyr(518), cys(518, 0, 0))
    End Function
    Public Shared Function dsx() As String
        Return If(cyr(519), cys(519, 0, 0))
    End Function
    Public Shared Function dsy() As String
        Return If(cyr(520), cys(520, 0, 0))
    End Function
    Public Shared Function dsz() As String
        Return If(cyr(521), cys(521, 0, 0))
    End Function
    Public Shared Function dta() As String
        Return If(cyr(522), cys(522, 0, 0))
    End Function
    Public Shared Function dtb() As String
        Return If(cyr(523), cys(523, 0, 0))
    End Function
    Public Shared Function dtc() As String
        Return If(cyr(524), cys(524, 0, 0))
    End Function
    Public Shared Function dtd() As String
        Return If(cyr(525), cys(525, 0, 0))
    End Function
    Public Shared Function dte() As String
        Return If(cyr(526), cys(526, 0, 0))
    End Function
    Public Shared Function dtf() As String
        Return If(cyr(527), cys(527, 0, 0))
    End Function
    Public Shared Function dtg() As String
        Return If(cyr(528), cys(528, 0, 0))
    End Function
    Public Shared Function dth() As String
        Return If(cyr(529), cys(529, 0, 0))
    End Function
    Public Shared Function dti() As String
        Return If(cyr(530), cys(530, 0, 0))
    End Function
    Public Shared Function dtj() As String
        Return If(cyr(531), cys(531, 0, 0))
    End Function
    Public Shared Function dtk() As String
        Return If(cyr(532), cys(532, 0, 0))
    End Function
    Public Shared Function dtl() As String
        Return If(cyr(533), cys(533, 0, 0))
    End Function
    Public Shared Function dtm() As String
        Return If(cyr(534), cys(534, 0, 0))
    End Function
    Public Shared Function dtn() As String
        Return If(cyr(535), cys(535, 0, 0))
    End Function
    Public Shared Function dto() As String
        Return If(cyr(536), cys(536, 0, 0))
    End Function
    Public Shared Function dtp() As String
        Return If(cyr(537), cys(537, 0, 0))
    End Function
    Public Shared Function dtq() As String
        Return If(cyr(538), cys(538, 0, 0))
    End Function
    Public Shared Function dtr() As String
        Return If(cyr(539), cys(539, 0, 0))
    End Function
    Public Shared Function dts() As String
        Return If(cyr(540), cys(540, 0, 0))
    End Function
    Public Shared Function dtt() As String
        Return If(cyr(541), cys(541, 0, 0))
    End Function
    Public Shared Function dtu() As String
        Return If(cyr(542), cys(542, 0, 0))
    End Function
    Public Shared Function dtv() As String
        Return If(cyr(543), cys(543, 0, 0))
    End Function
    Public Shared Function dtw() As String
        Return If(cyr(544), cys(544, 0, 0))
    End Function
    Public Shared Function dtx() As String
        Return If(cyr(545), cys(545, 0, 0))
    End Function
    Public Shared Function dty() As String
        Return If(cyr(546), cys(546, 0, 0))
    End Function
    Public Shared Function dtz() As String
        Return If(cyr(547), cys(547, 0, 0))
    End Function
    Public Shared Function dua() As String
        ' 548 is 0x224, giving U+E224.
        Return If(cyr(548), cys(548, 0, 0))
    End Function
    Public Shared Function dub() As String
        Return If(cyr(549), cys(549, 0, 0))
    End Function
    Public Shared Function duc() As String
        Return If(cyr(550), cys(550, 0, 0))
    End Function
    Public Shared Function dud() As String
        Return If(cyr(551), cys(551, 0, 0))
    End Function
    Public Shared Function due() As String
        Return If(cyr(552), cys(552, 0, 0))
    End Function
    Public Shared Function duf() As String
        Return If(cyr(553), cys(553, 0, 0))
    End Function
    Public Shared Function dug() As String
        Return If(cyr(554), cys(554, 0, 0))
    End Function
    Public Shared Function duh() As String
        Return If(cyr(555), cys(555, 0, 0))
    End Function
    Public Shared Function dui() As String
        Return If(cyr(556), cys(556, 0, 0))
    End Function
    Public Shared Function duj() As String
        Return If(cyr(557), cys(557, 0, 0))
    End Function
    Public Shared Function duk() As String
        Return If(cyr(558), cys(558, 0, 0))
    End Function
    Public Shared Function dul() As String
        Return If(cyr(559), cys(559, 0, 0))
    End Function
    Public Shared Function dum() As String
        Return If(cyr(560), cys(560, 0, 0))
    End Function
    Public Shared Function dun() As String
        Return If(cyr(561), cys(561, 0, 0))
    End Function
    Public Shared Function duo() As String
        Return If(cyr(562), cys(562, 0, 0))
    End Function
    Public Shared Function dup() As String
        Return If(cyr(563), cys(563, 0, 0))
    End Function
    Public Shared Function duq() As String
        Return If(cyr(564), cys(564, 0, 0))
    End Function
    Public Shared Function dur() As String
        Return If(cyr(565), cys(565, 0, 0))
    End Function
    Public Shared Function dus() As String
        Return If(cyr(566), cys(566, 0, 0))
    End Function
    Public Shared Function dut() As String
        Return If(cyr(567), cys(567, 0, 0))
    End Function
    Public Shared Function duu() As String
        Return If(cyr(568), cys(568, 0, 0))
    End Function
    Public Shared Function duv() As String
        Return If(cyr(569), cys(569, 0, 0))
    End Function
    Public Shared Function duw() As String
        Return If(cyr(570), cys(570, 0, 0))
    End Function
    Public Shared Function dux() As String
        Return If(cyr(571), cys(571, 0, 0))
    End Function
    Public Shared Function duy() As String
        Return If(cyr(572), cys(572, 0, 0))
    End Function
    Public Shared Function duz() As String
        Return If(cyr(573), cys(573, 0, 0))
    End Function
    Public Shared Function dva() As String
        Return If(cyr(574), cys(574, 0, 0))
    End Function
    Public Shared Function dvb() As String
        Return If(cyr(575), cys(575, 0, 0))
    End Function
    Public Shared Function dvc() As String
        Return If(cyr(576), cys(576, 0, 0))
    End Function
    Public Shared Function dvd() As String
        Return If(cyr(577), cys(577, 0, 0))
    End Function
    Public Shared Function dve() As String
        Return If(cyr(578), cys(578, 0, 0))
    End Function
    Public Shared Function dvf() As String
        Return If(cyr(579), cys(579, 0, 0))
    End Function
    Public Shared Function dvg() As String
        Return If(cyr(580), cys(580, 0, 0))
    End Function
    Public Shared Function dvh() As String
        Return If(cyr(581), cys(581, 0, 0))
    End Function
    Public Shared Function dvi() As String
        Return If(cyr(582), cys(582, 0, 0))
    End Function
    Public Shared Function dvj() As String
        Return If(cyr(583), cys(583, 0, 0))
    End Function
    Public Shared Function dvk() As String
        Return If(cyr(584), cys(584, 0, 0))
    End Function
    Public Shared Function dvl() As String
        Return If(cyr(585), cys(585, 0, 0))
    End Function
    Public Shared Function dvm() As String
        Return If(cyr(586), cys(586, 0, 0))
    End Function
    Public Shared Function dvn() As String
        Return If(cyr(587), cys(587, 0, 0))
    End Function
    Public Shared Function dvo() As String
        Return If(cyr(588), cys(588, 0, 0))
    End Function
    Public Shared Function dvp() As String
        Return If(cyr(589), cys(589, 0, 0))
    End Function
    Public Shared Function dvq() As String
        Return If(cyr(590), cys(590, 0, 0))
    End Function
    Public Shared Function dvr() As String
        Return If(cyr(591), cys(591, 0, 0))
    End Function
    Public Shared Function dvs() As String
        Return If(cyr(592), cys(592, 0, 0))
    End Function
    Public Shared Function dvt() As String
        Return If(cyr(593), cys(593, 0, 0))
    End Function
    Public Shared Function dvu() As String
        Return If(cyr(594), cys(594, 0, 0))
    End Function
    Public Shared Function dvv() As String
        Return If(cyr(595), cys(595, 0, 0))
    End Function
    Public Shared Function dvw() As String
        Return If(cyr(596), cys(596, 0, 0))
    End Function
    Public Shared Function dvx() As String
        Return If(cyr(597), cys(597, 0, 0))
    End Function
    Public Shared Function dvy() As String
        Return If(cyr(598), cys(598, 0, 0))
    End Function
    Public Shared Function dvz() As String
        Return If(cyr(599), cys(599, 0, 0))
    End Function
    Public Shared Function dwa() As String
        ' Index 600 gives U+E258 (57944).
        Return If(cyr(600), cys(600, 0, 0))
    End Function
    Public Shared Function dwb() As String
        Return If(cyr(601), cys(601, 0, 0))
    End Function
    Public Shared Function dwc() As String
        Return If(cyr(602), cys(602, 0, 0))
    End Function
    Public Shared Function dwd() As String
        Return If(cyr(603), cys(603, 0, 0))
    End Function
    Public Shared Function dwe() As String
        Return If(cyr(604), cys(604, 0, 0))
    End Function
    Public Shared Function dwf() As String
        Return If(cyr(605), cys(605, 0, 0))
    End Function
    Public Shared Function dwg() As String
        Return If(cyr(606), cys(606, 0, 0))
    End Function
    Public Shared Function dwh() As String
        Return If(cyr(607), cys(607, 0, 0))
    End Function
    Public Shared Function dwi() As String
        Return If(cyr(608), cys(608, 0, 0))
    End Function
    Public Shared Function dwj() As String
        Return If(cyr(609), cys(609, 0, 0))
    End Function
    Public Shared Function dwk() As String
        Return If(cyr(610), cys(610, 0, 0))
    End Function
    Public Shared Function dwl() As String
        Return If(cyr(611), cys(611, 0, 0))
    End Function
    Public Shared Function dwm() As String
        Return If(cyr(612), cys(612, 0, 0))
    End Function
    Public Shared Function dwn() As String
        Return If(cyr(613), cys(613, 0, 0))
    End Function
    Public Shared Function dwo() As String
        Return If(cyr(614), cys(614, 0, 0))
    End Function
    Public Shared Function dwp() As String
        Return If(cyr(615), cys(615, 0, 0))
    End Function
    Public Shared Function dwq() As String
        Return If(cyr(616), cys(616, 0, 0))
    End Function
    Public Shared Function dwr() As String
        Return If(cyr(617), cys(617, 0, 0))
    End Function
    Public Shared Function dws() As String
        Return If(cyr(618), cys(618, 0, 0))
    End Function
    Public Shared Function dwt() As String
        Return If(cyr(619), cys(619, 0, 0))
    End Function
    Public Shared Function dwu() As String
        Return If(cyr(620), cys(620, 0, 0))
    End Function
    Public Shared Function dwv() As String
        Return If(cyr(621), cys(621, 0, 0))
    End Function
    Public Shared Function dww() As String
        Return If(cyr(622), cys(622, 0, 0))
    End Function
    Public Shared Function dwx() As String
        Return If(cyr(623), cys(623, 0, 0))
    End Function
    Public Shared Function dwy() As String
        Return If(cyr(624), cys(624, 0, 0))
    End Function
    Public Shared Function dwz() As String
        Return If(cyr(625), cys(625, 0, 0))
    End Function
    Public Shared Function dxa() As String
        Return If(cyr(626), cys(626, 0, 0))
    End Function
    Public Shared Function dxb() As String
        Return If(cyr(627), cys(627, 0, 0))
    End Function
    Public Shared Function dxc() As String
        Return If(cyr(628), cys(628, 0, 0))
    End Function
    Public Shared Function dxd() As String
        Return If(cyr(629), cys(629, 0, 0))
    End Function
    Public Shared Function dxe() As String
        Return If(cyr(630), cys(630, 0, 0))
    End Function
    Public Shared Function dxf() As String
        Return If(cyr(631), cys(631, 0, 0))
    End Function
    Public Shared Function dxg() As String
        Return If(cyr(632), cys(632, 0, 0))
    End Function
    Public Shared Function dxh() As String
        Return If(cyr(633), cys(633, 0, 0))
    End Function
    Public Shared Function dxi() As String
        Return If(cyr(634), cys(634, 0, 0))
    End Function
    Public Shared Function dxj() As String
        Return If(cyr(635), cys(635, 0, 0))
    End Function
    Public Shared Function dxk() As String
        Return If(cyr(636), cys(636, 0, 0))
    End Function
    Public Shared Function dxl() As String
        Return If(cyr(637), cys(637, 0, 0))
    End Function
    Public Shared Function dxm() As String
        Return If(cyr(638), cys(638, 0, 0))
    End Function
    Public Shared Function dxn() As String
        Return If(cyr(639), cys(639, 0, 0))
    End Function
    Public Shared Function dxo() As String
        Return If(cyr(640), cys(640, 0, 0))
    End Function
    Public Shared Function dxp() As String
        ' 641 is 0x281, so the result is U+E281, the end of the long consecutive run.
        Return If(cyr(641), cys(641, 0, 0))
    End Function
    Public Shared Function dxs() As String
        Return If(cyr(644), cys(644, 0, 0))
    End Function
    Public Shared Function dxt() As String
        ' Index 645 gives U+E285.
        Return If(cyr(645), cys(645, 0, 0))
    End Function
    Public Shared Function dzu() As String
        ' 698 is 0x2BA, giving U+E2BA.
        Return If(cyr(698), cys(698, 0, 0))
    End Function
    Public Shared Function dzv() As String
        Return If(cyr(699), cys(699, 0, 0))
    End Function
    Public Shared Function dzx() As String
        Return If(cyr(701), cys(701, 0, 0))
    End Function
    Public Shared Function eah() As String
        ' Index 711 gives U+E2C7. Slots 711 to 713 are read by eah, eai and eaj and hold U+E2C7 to
        ' U+E2C9.
        Return If(cyr(711), cys(711, 0, 0))
    End Function
    Public Shared Function eai() As String
        Return If(cyr(712), cys(712, 0, 0))
    End Function
    Public Shared Function eaj() As String
        Return If(cyr(713), cys(713, 0, 0))
    End Function
    Public Shared Function ean() As String
        Return If(cyr(717), cys(717, 0, 0))
    End Function
    Public Shared Function eao() As String
        Return If(cyr(718), cys(718, 0, 0))
    End Function
    Public Shared Function eap() As String
        Return If(cyr(719), cys(719, 0, 0))
    End Function
    Public Shared Function eaq() As String
        Return If(cyr(720), cys(720, 0, 0))
    End Function
    Public Shared Function ear() As String
        Return If(cyr(721), cys(721, 0, 0))
    End Function
    Public Shared Function eas() As String
        Return If(cyr(722), cys(722, 0, 0))
    End Function
    Public Shared Function eat() As String
        Return If(cyr(723), cys(723, 0, 0))
    End Function
    Public Shared Function eau() As String
        Return If(cyr(724), cys(724, 0, 0))
    End Function
    Public Shared Function eav() As String
        Return If(cyr(725), cys(725, 0, 0))
    End Function
    Public Shared Function eaw() As String
        Return If(cyr(726), cys(726, 0, 0))
    End Function
    Public Shared Function eax() As String
        Return If(cyr(727), cys(727, 0, 0))
    End Function
    Public Shared Function eay() As String
        Return If(cyr(728), cys(728, 0, 0))
    End Function
    Public Shared Function eaz() As String
        Return If(cyr(729), cys(729, 0, 0))
    End Function
    Public Shared Function eba() As String
        Return If(cyr(730), cys(730, 0, 0))
    End Function
    Public Shared Function ebb() As String
        Return If(cyr(731), cys(731, 0, 0))
    End Function
    Public Shared Function ebc() As String
        Return If(cyr(732), cys(732, 0, 0))
    End Function
    Public Shared Function ebd() As String
        ' 733 is 0x2DD, so the result is U+E2DD.
        Return If(cyr(733), cys(733, 0, 0))
    End Function
    Public Shared Function ebr() As String
        Return If(cyr(747), cys(747, 0, 0))
    End Function
    Public Shared Function ebu() As String
        Return If(cyr(750), cys(750, 0, 0))
    End Function
    Public Shared Function ebv() As String
        Return If(cyr(751), cys(751, 0, 0))
    End Function
    Public Shared Function ecn() As String
        ' Index 769 gives U+E301 (58113).
        Return If(cyr(769), cys(769, 0, 0))
    End Function
    Public Shared Function ecq() As String
        Return If(cyr(772), cys(772, 0, 0))
    End Function
    Public Shared Function edu() As String
        ' 802 is 0x322, giving U+E322.
        Return If(cyr(802), cys(802, 0, 0))
    End Function
    Public Shared Function eem() As String
        Return If(cyr(820), cys(820, 0, 0))
    End Function
    Public Shared Function een() As String
        Return If(cyr(821), cys(821, 0, 0))
    End Function
    Public Shared Function eeo() As String
        Return If(cyr(822), cys(822, 0, 0))
    End Function
    Public Shared Function eeq() As String
        Return If(cyr(824), cys(824, 0, 0))
    End Function
    Public Shared Function eer() As String
        ' Index 825 gives U+E339, and 825 is 0x339.
        Return If(cyr(825), cys(825, 0, 0))
    End Function
    Public Shared Function ezs() As String
        ' 1372 is 0x55C, so the result is U+E55C (58716).
        Return If(cyr(1372), cys(1372, 0, 0))
    End Function
    Public Shared Function faj() As String
        ' Index 1389 gives U+E56D.
        Return If(cyr(1389), cys(1389, 0, 0))
    End Function
    Public Shared Function fal() As String
        Return If(cyr(1391), cys(1391, 0, 0))
    End Function
    Public Shared Function fam() As String
        Return If(cyr(1392), cys(1392, 0, 0))
    End Function
    Public Shared Function fan() As String
        Return If(cyr(1393), cys(1393, 0, 0))
    End Function
    Public Shared Function fbe() As String
        ' 1410 is 0x582, giving U+E582.
        Return If(cyr(1410), cys(1410, 0, 0))
    End Function
    Public Shared Function fbf() As String
        Return If(cyr(1411), cys(1411, 0, 0))
    End Function
    Public Shared Function fbh() As String
        Return If(cyr(1413), cys(1413, 0, 0))
    End Function
    Public Shared Function fbi() As String
        Return If(cyr(1414), cys(1414, 0, 0))
    End Function
    Public Shared Function fbj() As String
        Return If(cyr(1415), cys(1415, 0, 0))
    End Function
    Public Shared Function fbk() As String
        Return If(cyr(1416), cys(1416, 0, 0))
    End Function
    Public Shared Function fbl() As String
        Return If(cyr(1417), cys(1417, 0, 0))
    End Function
    Public Shared Function fbm() As String
        Return If(cyr(1418), cys(1418, 0, 0))
    End Function
    Public Shared Function fbx() As String
        ' Index 1429 gives U+E595.
        Return If(cyr(1429), cys(1429, 0, 0))
    End Function
    Public Shared Function ffb() As String
        ' 1511 is 0x5E7, so the result is U+E5E7.
        Return If(cyr(1511), cys(1511, 0, 0))
    End Function
    Public Shared Function ffe() As String
        Return If(cyr(1514), cys(1514, 0, 0))
    End Function
    Public Shared Function ffv() As String
        Return If(cyr(1531), cys(1531, 0, 0))
    End Function
    Public Shared Function ffx() As String
        Return If(cyr(1533), cys(1533, 0, 0))
    End Function
    Public Shared Function ffz() As String
        Return If(cyr(1535), cys(1535, 0, 0))
    End Function
    Public Shared Function fgb() As String
        Return If(cyr(1537), cys(1537, 0, 0))
    End Function
    Public Shared Function fgd() As String
        Return If(cyr(1539), cys(1539, 0, 0))
    End Function
    Public Shared Function fgg() As String
        Return If(cyr(1542), cys(1542, 0, 0))
    End Function
    Public Shared Function fgh() As String
        Return If(cyr(1543), cys(1543, 0, 0))
    End Function
    Public Shared Function fgj() As String
        Return If(cyr(1545), cys(1545, 0, 0))
    End Function
    Public Shared Function fgk() As String
        Return If(cyr(1546), cys(1546, 0, 0))
    End Function
    Public Shared Function fgl() As String
        Return If(cyr(1547), cys(1547, 0, 0))
    End Function
    Public Shared Function fgm() As String
        Return If(cyr(1548), cys(1548, 0, 0))
    End Function
    Public Shared Function fgn() As String
        Return If(cyr(1549), cys(1549, 0, 0))
    End Function
    Public Shared Function fgo() As String
        Return If(cyr(1550), cys(1550, 0, 0))
    End Function
    Public Shared Function fgp() As String
        Return If(cyr(1551), cys(1551, 0, 0))
    End Function
    Public Shared Function fgq() As String
        Return If(cyr(1552), cys(1552, 0, 0))
    End Function
    Public Shared Function fgr() As String
        ' Index 1553 gives U+E611 (58897).
        Return If(cyr(1553), cys(1553, 0, 0))
    End Function
    Public Shared Function fhc() As String
        Return If(cyr(1564), cys(1564, 0, 0))
    End Function
    Public Shared Function fhp() As String
        Return If(cyr(1577), cys(1577, 0, 0))
    End Function
    Public Shared Function fhq() As String
        Return If(cyr(1578), cys(1578, 0, 0))
    End Function
    Public Shared Function fhr() As String
        Return If(cyr(1579), cys(1579, 0, 0))
    End Function
    Public Shared Function fhs() As String
        Return If(cyr(1580), cys(1580, 0, 0))
    End Function
    Public Shared Function fhv() As String
        Return If(cyr(1583), cys(1583, 0, 0))
    End Function
    Public Shared Function fhx() As String
        Return If(cyr(1585), cys(1585, 0, 0))
    End Function
    Public Shared Function fhy() As String
        Return If(cyr(1586), cys(1586, 0, 0))
    End Function
    Public Shared Function fhz() As String
        Return If(cyr(1587), cys(1587, 0, 0))
    End Function
    Public Shared Function fib() As String
        Return If(cyr(1589), cys(1589, 0, 0))
    End Function
    Public Shared Function fic() As String
        Return If(cyr(1590), cys(1590, 0, 0))
    End Function
    Public Shared Function fid() As String
        Return If(cyr(1591), cys(1591, 0, 0))
    End Function
    Public Shared Function fie() As String
        Return If(cyr(1592), cys(1592, 0, 0))
    End Function
    Public Shared Function fif() As String
        Return If(cyr(1593), cys(1593, 0, 0))
    End Function
    Public Shared Function fig() As String
        Return If(cyr(1594), cys(1594, 0, 0))
    End Function
    Public Shared Function fih() As String
        Return If(cyr(1595), cys(1595, 0, 0))
    End Function
    Public Shared Function fim() As String
        Return If(cyr(1600), cys(1600, 0, 0))
    End Function
    Public Shared Function fin() As String
        Return If(cyr(1601), cys(1601, 0, 0))
    End Function
    Public Shared Function fku() As String
        ' 1660 is 0x67C, giving U+E67C.
        Return If(cyr(1660), cys(1660, 0, 0))
    End Function
    Public Shared Function gce() As String
        ' 2112 is 0x840, so the result is U+E840 (59456). The slots from here to 2190 are read
        ' almost without a break.
        Return If(cyr(2112), cys(2112, 0, 0))
    End Function
    Public Shared Function gcf() As String
        Return If(cyr(2113), cys(2113, 0, 0))
    End Function
    Public Shared Function gch() As String
        Return If(cyr(2115), cys(2115, 0, 0))
    End Function
    Public Shared Function gci() As String
        Return If(cyr(2116), cys(2116, 0, 0))
    End Function
    Public Shared Function gcj() As String
        Return If(cyr(2117), cys(2117, 0, 0))
    End Function
    Public Shared Function gck() As String
        Return If(cyr(2118), cys(2118, 0, 0))
    End Function
    Public Shared Function gcl() As String
        Return If(cyr(2119), cys(2119, 0, 0))
    End Function
    Public Shared Function gcm() As String
        Return If(cyr(2120), cys(2120, 0, 0))
    End Function
    Public Shared Function gcn() As String
        Return If(cyr(2121), cys(2121, 0, 0))
    End Function
    Public Shared Function gco() As String
        Return If(cyr(2122), cys(2122, 0, 0))
    End Function
    Public Shared Function gcp() As String
        Return If(cyr(2123), cys(2123, 0, 0))
    End Function
    Public Shared Function gcq() As String
        Return If(cyr(2124), cys(2124, 0, 0))
    End Function
    Public Shared Function gcr() As String
        Return If(cyr(2125), cys(2125, 0, 0))
    End Function
    Public Shared Function gcs() As String
        Return If(cyr(2126), cys(2126, 0, 0))
    End Function
    Public Shared Function gct() As String
        Return If(cyr(2127), cys(2127, 0, 0))
    End Function
    Public Shared Function gcu() As String
        Return If(cyr(2128), cys(2128, 0, 0))
    End Function
    Public Shared Function gcv() As String
        Return If(cyr(2129), cys(2129, 0, 0))
    End Function
    Public Shared Function gcw() As String
        Return If(cyr(2130), cys(2130, 0, 0))
    End Function
    Public Shared Function gcx() As String
        Return If(cyr(2131), cys(2131, 0, 0))
    End Function
    Public Shared Function gcy() As String
        Return If(cyr(2132), cys(2132, 0, 0))
    End Function
    Public Shared Function gcz() As String
        Return If(cyr(2133), cys(2133, 0, 0))
    End Function
    Public Shared Function gda() As String
        Return If(cyr(2134), cys(2134, 0, 0))
    End Function
    Public Shared Function gdb() As String
        Return If(cyr(2135), cys(2135, 0, 0))
    End Function
    Public Shared Function gdc() As String
        Return If(cyr(2136), cys(2136, 0, 0))
    End Function
    Public Shared Function gdd() As String
        Return If(cyr(2137), cys(2137, 0, 0))
    End Function
    Public Shared Function gde() As String
        Return If(cyr(2138), cys(2138, 0, 0))
    End Function
    Public Shared Function gdf() As String
        Return If(cyr(2139), cys(2139, 0, 0))
    End Function
    Public Shared Function gdg() As String
        Return If(cyr(2140), cys(2140, 0, 0))
    End Function
    Public Shared Function gdh() As String
        Return If(cyr(2141), cys(2141, 0, 0))
    End Function
    Public Shared Function gdi() As String
        Return If(cyr(2142), cys(2142, 0, 0))
    End Function
    Public Shared Function gdj() As String
        Return If(cyr(2143), cys(2143, 0, 0))
    End Function
    Public Shared Function gdk() As String
        Return If(cyr(2144), cys(2144, 0, 0))
    End Function
    Public Shared Function gdl() As String
        Return If(cyr(2145), cys(2145, 0, 0))
    End Function
    Public Shared Function gdm() As String
        Return If(cyr(2146), cys(2146, 0, 0))
    End Function
    Public Shared Function gdn() As String
        Return If(cyr(2147), cys(2147, 0, 0))
    End Function
    Public Shared Function gdo() As String
        Return If(cyr(2148), cys(2148, 0, 0))
    End Function
    Public Shared Function gdp() As String
        Return If(cyr(2149), cys(2149, 0, 0))
    End Function
    Public Shared Function gdq() As String
        Return If(cyr(2150), cys(2150, 0, 0))
    End Function
    Public Shared Function gdr() As String
        Return If(cyr(2151), cys(2151, 0, 0))
    End Function
    Public Shared Function gds() As String
        Return If(cyr(2152), cys(2152, 0, 0))
    End Function
    Public Shared Function gdt() As String
        Return If(cyr(2153), cys(2153, 0, 0))
    End Function
    Public Shared Function gdu() As String
        Return If(cyr(2154), cys(2154, 0, 0))
    End Function
    Public Shared Function gdv() As String
        Return If(cyr(2155), cys(2155, 0, 0))
    End Function
    Public Shared Function gdw() As String
        Return If(cyr(2156), cys(2156, 0, 0))
    End Function
    Public Shared Function gdx() As String
        Return If(cyr(2157), cys(2157, 0, 0))
    End Function
    Public Shared Function gdy() As String
        Return If(cyr(2158), cys(2158, 0, 0))
    End Function
    Public Shared Function gdz() As String
        Return If(cyr(2159), cys(2159, 0, 0))
    End Function
    Public Shared Function gea() As String
        Return If(cyr(2160), cys(2160, 0, 0))
    End Function
    Public Shared Function geb() As String
        Return If(cyr(2161), cys(2161, 0, 0))
    End Function
    Public Shared Function gec() As String
        Return If(cyr(2162), cys(2162, 0, 0))
    End Function
    Public Shared Function ged() As String
        Return If(cyr(2163), cys(2163, 0, 0))
    End Function
    Public Shared Function gee() As String
        Return If(cyr(2164), cys(2164, 0, 0))
    End Function
    Public Shared Function gef() As String
        Return If(cyr(2165), cys(2165, 0, 0))
    End Function
    Public Shared Function geg() As String
        Return If(cyr(2166), cys(2166, 0, 0))
    End Function
    Public Shared Function geh() As String
        Return If(cyr(2167), cys(2167, 0, 0))
    End Function
    Public Shared Function gei() As String
        Return If(cyr(2168), cys(2168, 0, 0))
    End Function
    Public Shared Function gej() As String
        Return If(cyr(2169), cys(2169, 0, 0))
    End Function
    Public Shared Function gek() As String
        Return If(cyr(2170), cys(2170, 0, 0))
    End Function
    Public Shared Function gel() As String
        Return If(cyr(2171), cys(2171, 0, 0))
    End Function
    Public Shared Function gem() As String
        Return If(cyr(2172), cys(2172, 0, 0))
    End Function
    Public Shared Function gen() As String
        Return If(cyr(2173), cys(2173, 0, 0))
    End Function
    Public Shared Function geo() As String
        Return If(cyr(2174), cys(2174, 0, 0))
    End Function
    Public Shared Function gep() As String
        Return If(cyr(2175), cys(2175, 0, 0))
    End Function
    Public Shared Function geq() As String
        Return If(cyr(2176), cys(2176, 0, 0))
    End Function
    Public Shared Function ger() As String
        Return If(cyr(2177), cys(2177, 0, 0))
    End Function
    Public Shared Function ges() As String
        Return If(cyr(2178), cys(2178, 0, 0))
    End Function
    Public Shared Function geu() As String
        Return If(cyr(2180), cys(2180, 0, 0))
    End Function
    Public Shared Function gev() As String
        Return If(cyr(2181), cys(2181, 0, 0))
    End Function
    Public Shared Function gew() As String
        Return If(cyr(2182), cys(2182, 0, 0))
    End Function
    Public Shared Function gex() As String
        Return If(cyr(2183), cys(2183, 0, 0))
    End Function
    Public Shared Function gey() As String
        Return If(cyr(2184), cys(2184, 0, 0))
    End Function
    Public Shared Function gez() As String
        Return If(cyr(2185), cys(2185, 0, 0))
    End Function
    Public Shared Function gfa() As String
        Return If(cyr(2186), cys(2186, 0, 0))
    End Function
    Public Shared Function gfb() As String
        Return If(cyr(2187), cys(2187, 0, 0))
    End Function
    Public Shared Function gfc() As String
        Return If(cyr(2188), cys(2188, 0, 0))
    End Function
    Public Shared Function gfd() As String
        Return If(cyr(2189), cys(2189, 0, 0))
    End Function
    Public Shared Function gfe() As String
        ' Index 2190 gives U+E88E.
        Return If(cyr(2190), cys(2190, 0, 0))
    End Function
    Public Shared Function gll() As String
        ' 2353 is 0x931, giving U+E931.
        Return If(cyr(2353), cys(2353, 0, 0))
    End Function
    Public Shared Function gzh() As String
        ' Index 2713 gives U+EA99 (60057).
        Return If(cyr(2713), cys(2713, 0, 0))
    End Function
    Public Shared Function gzi() As String
        Return If(cyr(2714), cys(2714, 0, 0))
    End Function
    Public Shared Function gzj() As String
        Return If(cyr(2715), cys(2715, 0, 0))
    End Function
    Public Shared Function gzk() As String
        Return If(cyr(2716), cys(2716, 0, 0))
    End Function
    Public Shared Function gzl() As String
        Return If(cyr(2717), cys(2717, 0, 0))
    End Function
    Public Shared Function gzm() As String
        Return If(cyr(2718), cys(2718, 0, 0))
    End Function
    Public Shared Function gzn() As String
        Return If(cyr(2719), cys(2719, 0, 0))
    End Function
    Public Shared Function gzo() As String
        Return If(cyr(2720), cys(2720, 0, 0))
    End Function
    Public Shared Function gzp() As String
        Return If(cyr(2721), cys(2721, 0, 0))
    End Function
    Public Shared Function gzq() As String
        Return If(cyr(2722), cys(2722, 0, 0))
    End Function
    Public Shared Function gzr() As String
        Return If(cyr(2723), cys(2723, 0, 0))
    End Function
    Public Shared Function gzs() As String
        Return If(cyr(2724), cys(2724, 0, 0))
    End Function
    Public Shared Function hac() As String
        ' 2734 is 0xAAE, so the result is U+EAAE.
        Return If(cyr(2734), cys(2734, 0, 0))
    End Function
    Public Shared Function had() As String
        Return If(cyr(2735), cys(2735, 0, 0))
    End Function
    Public Shared Function hae() As String
        Return If(cyr(2736), cys(2736, 0, 0))
    End Function
    Public Shared Function haf() As String
        Return If(cyr(2737), cys(2737, 0, 0))
    End Function
    Public Shared Function hag() As String
        Return If(cyr(2738), cys(2738, 0, 0))
    End Function
    Public Shared Function hah() As String
        Return If(cyr(2739), cys(2739, 0, 0))
    End Function
    Public Shared Function hai() As String
        Return If(cyr(2740), cys(2740, 0, 0))
    End Function
    Public Shared Function haj() As String
        Return If(cyr(2741), cys(2741, 0, 0))
    End Function
    Public Shared Function hak() As String
        Return If(cyr(2742), cys(2742, 0, 0))
    End Function
    Public Shared Function hal() As String
        Return If(cyr(2743), cys(2743, 0, 0))
    End Function
    Public Shared Function ham() As String
        Return If(cyr(2744), cys(2744, 0, 0))
    End Function
    Public Shared Function han() As String
        Return If(cyr(2745), cys(2745, 0, 0))
    End Function
    Public Shared Function hao() As String
        Return If(cyr(2746), cys(2746, 0, 0))
    End Function
    Public Shared Function hap() As String
        Return If(cyr(2747), cys(2747, 0, 0))
    End Function
    Public Shared Function haq() As String
        Return If(cyr(2748), cys(2748, 0, 0))
    End Function
    Public Shared Function har() As String
        Return If(cyr(2749), cys(2749, 0, 0))
    End Function
    Public Shared Function has() As String
        Return If(cyr(2750), cys(2750, 0, 0))
    End Function
    Public Shared Function hat() As String
        Return If(cyr(2751), cys(2751, 0, 0))
    End Function
    Public Shared Function hau() As String
        Return If(cyr(2752), cys(2752, 0, 0))
    End Function
    Public Shared Function hav() As String
        Return If(cyr(2753), cys(2753, 0, 0))
    End Function
    Public Shared Function haw() As String
        Return If(cyr(2754), cys(2754, 0, 0))
    End Function
    Public Shared Function hax() As String
        Return If(cyr(2755), cys(2755, 0, 0))
    End Function
    Public Shared Function hay() As String
        Return If(cyr(2756), cys(2756, 0, 0))
    End Function
    Public Shared Function haz() As String
        Return If(cyr(2757), cys(2757, 0, 0))
    End Function
    Public Shared Function hba() As String
        Return If(cyr(2758), cys(2758, 0, 0))
    End Function
    Public Shared Function hbb() As String
        Return If(cyr(2759), cys(2759, 0, 0))
    End Function
    Public Shared Function hbc() As String
        Return If(cyr(2760), cys(2760, 0, 0))
    End Function
    Public Shared Function hbd() As String
        Return If(cyr(2761), cys(2761, 0, 0))
    End Function
    Public Shared Function hbe() As String
        Return If(cyr(2762), cys(2762, 0, 0))
    End Function
    Public Shared Function hbf() As String
        Return If(cyr(2763), cys(2763, 0, 0))
    End Function
    Public Shared Function hbg() As String
        Return If(cyr(2764), cys(2764, 0, 0))
    End Function
    Public Shared Function hbh() As String
        Return If(cyr(2765), cys(2765, 0, 0))
    End Function
    Public Shared Function hbi() As String
        Return If(cyr(2766), cys(2766, 0, 0))
    End Function
    Public Shared Function hbj() As String
        Return If(cyr(2767), cys(2767, 0, 0))
    End Function
    Public Shared Function hbk() As String
        Return If(cyr(2768), cys(2768, 0, 0))
    End Function
    Public Shared Function hbl() As String
        Return If(cyr(2769), cys(2769, 0, 0))
    End Function
    Public Shared Function hbm() As String
        ' Index 2770 gives U+EAD2 (60114).
        Return If(cyr(2770), cys(2770, 0, 0))
    End Function
    Public Shared Function hea() As String
        ' 2836 is 0xB14, giving U+EB14.
        Return If(cyr(2836), cys(2836, 0, 0))
    End Function
    Public Shared Function hec() As String
        Return If(cyr(2838), cys(2838, 0, 0))
    End Function
    Public Shared Function hef() As String
        Return If(cyr(2841), cys(2841, 0, 0))
    End Function
    Public Shared Function heg() As String
        ' Index 2842 gives U+EB1A.
        Return If(cyr(2842), cys(2842, 0, 0))
    End Function

    Public Shared Function hic() As String
        ' 2942 is 0xB7E, so the result is U+EB7E.
        Return If(cyr(2942), cys(2942, 0, 0))
    End Function
    Public Shared Function hid() As String
        Return If(cyr(2943), cys(2943, 0, 0))
    End Function
    Public Shared Function hie() As String
        Return If(cyr(2944), cys(2944, 0, 0))
    End Function
    Public Shared Function hif() As String
        Return If(cyr(2945), cys(2945, 0, 0))
    End Function
    Public Shared Function hig() As String
        Return If(cyr(2946), cys(2946, 0, 0))
    End Function
    Public Shared Function hih() As String
        Return If(cyr(2947), cys(2947, 0, 0))
    End Function
    Public Shared Function hii() As String
        Return If(cyr(2948), cys(2948, 0, 0))
    End Function
    Public Shared Function hij() As String
        Return If(cyr(2949), cys(2949, 0, 0))
    End Function
    Public Shared Function hik() As String
        Return If(cyr(2950), cys(2950, 0, 0))
    End Function
    Public Shared Function hil() As String
        Return If(cyr(2951), cys(2951, 0, 0))
    End Function
    Public Shared Function him() As String
        Return If(cyr(2952), cys(2952, 0, 0))
    End Function
    Public Shared Function hin() As String
        ' Index 2953 gives U+EB89 (60297).
        Return If(cyr(2953), cys(2953, 0, 0))
    End Function
    Public Shared Function ipc() As String
        ' 3800 is 0xED8, giving U+EED8 (61144).
        Return If(cyr(3800), cys(3800, 0, 0))
    End Function
    Public Shared Function ipd() As String
        Return If(cyr(3801), cys(3801, 0, 0))
    End Function
    Public Shared Function ipe() As String
        ' Index 3802 gives U+EEDA.
        Return If(cyr(3802), cys(3802, 0, 0))
    End Function
    Public Shared Function dam() As String
        ' The order of declarations has no effect. Although dam appears here, it reads slot 40 and
        ' returns U+E028, between dal's U+E027 and dan's U+E029.
        Return If(cyr(40), cys(40, 0, 0))
    End Function
    Public Shared Function des() As String
        ' 150 is 0x96, so the result is U+E096.
        Return If(cyr(150), cys(150, 0, 0))
    End Function
    Public Shared Function dia() As String
        Return If(cyr(236), cys(236, 0, 0))
    End Function
    Public Shared Function djw() As String
        ' Index 284 gives U+E11C.
        Return If(cyr(284), cys(284, 0, 0))
    End Function
    Public Shared Function dnh() As String
        ' 373 is 0x175, giving U+E175. The accessors from here read slots 373 to 467, and only
        ' slots 389 and 434 are read by accessors declared elsewhere in the class.
        Return If(cyr(373), cys(373, 0, 0))
    End Function
    Public Shared Function dni() As String
        Return If(cyr(374), cys(374, 0, 0))
    End Function
    Public Shared Function dnj() As String
        Return If(cyr(375), cys(375, 0, 0))
    End Function
    Public Shared Function dnk() As String
        Return If(cyr(376), cys(376, 0, 0))
    End Function
    Public Shared Function dnl() As String
        Return If(cyr(377), cys(377, 0, 0))
    End Function
    Public Shared Function dnm() As String
        Return If(cyr(378), cys(378, 0, 0))
    End Function
    Public Shared Function dnn() As String
        Return If(cyr(379), cys(379, 0, 0))
    End Function
    Public Shared Function dno() As String
        Return If(cyr(380), cys(380, 0, 0))
    End Function
    Public Shared Function dnp() As String
        Return If(cyr(381), cys(381, 0, 0))
    End Function
    Public Shared Function dnq() As String
        Return If(cyr(382), cys(382, 0, 0))
    End Function
    Public Shared Function dnr() As String
        Return If(cyr(383), cys(383, 0, 0))
    End Function
    Public Shared Function dns() As String
        Return If(cyr(384), cys(384, 0, 0))
    End Function
    Public Shared Function dnt() As String
        Return If(cyr(385), cys(385, 0, 0))
    End Function
    Public Shared Function dnu() As String
        Return If(cyr(386), cys(386, 0, 0))
    End Function
    Public Shared Function dnv() As String
        Return If(cyr(387), cys(387, 0, 0))
    End Function
    Public Shared Function dnw() As String
        Return If(cyr(388), cys(388, 0, 0))
    End Function
    Public Shared Function dny() As String
        ' Index 390 gives U+E186, one above dnx's U+E185.
        Return If(cyr(390), cys(390, 0, 0))
    End Function
    Public Shared Function dnz() As String
        Return If(cyr(391), cys(391, 0, 0))
    End Function
    Public Shared Function doa() As String
        Return If(cyr(392), cys(392, 0, 0))
    End Function
    Public Shared Function dob() As String
        Return If(cyr(393), cys(393, 0, 0))
    End Function
    Public Shared Function doc() As String
        Return If(cyr(394), cys(394, 0, 0))
    End Function
    Public Shared Function dod() As String
        Return If(cyr(395), cys(395, 0, 0))
    End Function
    Public Shared Function doe() As String
        Return If(cyr(396), cys(396, 0, 0))
    End Function
    Public Shared Function dof() As String
        Return If(cyr(397), cys(397, 0, 0))
    End Function
    Public Shared Function dog() As String
        Return If(cyr(398), cys(398, 0, 0))
    End Function
    Public Shared Function doh() As String
        Return If(cyr(399), cys(399, 0, 0))
    End Function
    Public Shared Function doi() As String
        ' 400 is 0x190, so the result is U+E190.
        Return If(cyr(400), cys(400, 0, 0))
    End Function
    Public Shared Function doj() As String
        Return If(cyr(401), cys(401, 0, 0))
    End Function
    Public Shared Function dok() As String
        Return If(cyr(402), cys(402, 0, 0))
    End Function
    Public Shared Function dol() As String
        Return If(cyr(403), cys(403, 0, 0))
    End Function
    Public Shared Function dom() As String
        Return If(cyr(404), cys(404, 0, 0))
    End Function
    Public Shared Function don() As String
        Return If(cyr(405), cys(405, 0, 0))
    End Function
    Public Shared Function doo() As String
        Return If(cyr(406), cys(406, 0, 0))
    End Function
    Public Shared Function dop() As String
        Return If(cyr(407), cys(407, 0, 0))
    End Function
    Public Shared Function doq() As String
        Return If(cyr(408), cys(408, 0, 0))
    End Function
    Public Shared Function dor() As String
        Return If(cyr(409), cys(409, 0, 0))
    End Function
    Public Shared Function dos() As String
        Return If(cyr(410), cys(410, 0, 0))
    End Function
    Public Shared Function dot() As String
        Return If(cyr(411), cys(411, 0, 0))
    End Function
    Public Shared Function dou() As String
        Return If(cyr(412), cys(412, 0, 0))
    End Function
    Public Shared Function dov() As String
        Return If(cyr(413), cys(413, 0, 0))
    End Function
    Public Shared Function dow() As String
        Return If(cyr(414), cys(414, 0, 0))
    End Function
    Public Shared Function dox() As String
        Return If(cyr(415), cys(415, 0, 0))
    End Function
    Public Shared Function doy() As String
        Return If(cyr(416), cys(416, 0, 0))
    End Function
    Public Shared Function doz() As String
        Return If(cyr(417), cys(417, 0, 0))
    End Function
    Public Shared Function dpa() As String
        Return If(cyr(418), cys(418, 0, 0))
    End Function
    Public Shared Function dpb() As String
        Return If(cyr(419), cys(419, 0, 0))
    End Function
    Public Shared Function dpc() As String
        Return If(cyr(420), cys(420, 0, 0))
    End Function
    Public Shared Function dpd() As String
        Return If(cyr(421), cys(421, 0, 0))
    End Function
    Public Shared Function dpe() As String
        Return If(cyr(422), cys(422, 0, 0))
    End Function
    Public Shared Function dpf() As String
        Return If(cyr(423), cys(423, 0, 0))
    End Function
    Public Shared Function dpg() As String
        Return If(cyr(424), cys(424, 0, 0))
    End Function
    Public Shared Function dph() As String
        Return If(cyr(425), cys(425, 0, 0))
    End Function
    Public Shared Function dpi() As String
        Return If(cyr(426), cys(426, 0, 0))
    End Function
    Public Shared Function dpj() As String
        Return If(cyr(427), cys(427, 0, 0))
    End Function
    Public Shared Function dpk() As String
        Return If(cyr(428), cys(428, 0, 0))
    End Function
    Public Shared Function dpl() As String
        Return If(cyr(429), cys(429, 0, 0))
    End Function
    Public Shared Function dpm() As String
        Return If(cyr(430), cys(430, 0, 0))
    End Function
    Public Shared Function dpn() As String
        Return If(cyr(431), cys(431, 0, 0))
    End Function
    Public Shared Function dpo() As String
        Return If(cyr(432), cys(432, 0, 0))
    End Function
    Public Shared Function dpp() As String
        Return If(cyr(433), cys(433, 0, 0))
    End Function
    Public Shared Function dpr() As String
        ' Index 435 gives U+E1B3, one above dpq's U+E1B2.
        Return If(cyr(435), cys(435, 0, 0))
    End Function
    Public Shared Function dps() As String
        Return If(cyr(436), cys(436, 0, 0))
    End Function
    Public Shared Function dpt() As String
        Return If(cyr(437), cys(437, 0, 0))
    End Function
    Public Shared Function dpu() As String
        Return If(cyr(438), cys(438, 0, 0))
    End Function
    Public Shared Function dpv() As String
        Return If(cyr(439), cys(439, 0, 0))
    End Function
    Public Shared Function dpw() As String
        Return If(cyr(440), cys(440, 0, 0))
    End Function
    Public Shared Function dpx() As String
        Return If(cyr(441), cys(441, 0, 0))
    End Function
    Public Shared Function dpy() As String
        Return If(cyr(442), cys(442, 0, 0))
    End Function
    Public Shared Function dpz() As String
        Return If(cyr(443), cys(443, 0, 0))
    End Function
    Public Shared Function dqa() As String
        Return If(cyr(444), cys(444, 0, 0))
    End Function
    Public Shared Function dqb() As String
        Return If(cyr(445), cys(445, 0, 0))
    End Function
    Public Shared Function dqc() As String
        Return If(cyr(446), cys(446, 0, 0))
    End Function
    Public Shared Function dqd() As String
        Return If(cyr(447), cys(447, 0, 0))
    End Function
    Public Shared Function dqe() As String
        Return If(cyr(448), cys(448, 0, 0))
    End Function
    Public Shared Function dqf() As String
        Return If(cyr(449), cys(449, 0, 0))
    End Function
    Public Shared Function dqg() As String
        Return If(cyr(450), cys(450, 0, 0))
    End Function
    Public Shared Function dqh() As String
        Return If(cyr(451), cys(451, 0, 0))
    End Function
    Public Shared Function dqi() As String
        Return If(cyr(452), cys(452, 0, 0))
    End Function
    Public Shared Function dqj() As String
        Return If(cyr(453), cys(453, 0, 0))
    End Function
    Public Shared Function dqk() As String
        Return If(cyr(454), cys(454, 0, 0))
    End Function
    Public Shared Function dql() As String
        Return If(cyr(455), cys(455, 0, 0))
    End Function
    Public Shared Function dqm() As String
        Return If(cyr(456), cys(456, 0, 0))
    End Function
    Public Shared Function dqn() As String
        Return If(cyr(457), cys(457, 0, 0))
    End Function
    Public Shared Function dqo() As String
        Return If(cyr(458), cys(458, 0, 0))
    End Function
    Public Shared Function dqp() As String
        Return If(cyr(459), cys(459, 0, 0))
    End Function
    Public Shared Function dqq() As String
        Return If(cyr(460), cys(460, 0, 0))
    End Function
    Public Shared Function dqr() As String
        Return If(cyr(461), cys(461, 0, 0))
    End Function
    Public Shared Function dqs() As String
        Return If(cyr(462), cys(462, 0, 0))
    End Function
    Public Shared Function dqt() As String
        Return If(cyr(463), cys(463, 0, 0))
    End Function
    Public Shared Function dqu() As String
        Return If(cyr(464), cys(464, 0, 0))
    End Function
    Public Shared Function dqv() As String
        Return If(cyr(465), cys(465, 0, 0))
    End Function
    Public Shared Function dqw() As String
        Return If(cyr(466), cys(466, 0, 0))
    End Function
    Public Shared Function dqx() As String
        ' 467 is 0x1D3, giving U+E1D3.
        Return If(cyr(467), cys(467, 0, 0))
    End Function
    Public Shared Function nif() As String
        ' 57344 + 7001 = 64345, which is U+FB59. It is well below ChrW's upper limit of 65535, so
        ' cys can build it.
        Return If(cyr(7001), cys(7001, 0, 0))
    End Function
    Public Shared Function nig() As String
        Return If(cyr(7002), cys(7002, 0, 0))
    End Function
    Public Shared Function nih() As String
        Return If(cyr(7003), cys(7003, 0, 0))
    End Function
    Public Shared Function nii() As String
        Return If(cyr(7004), cys(7004, 0, 0))
    End Function
    Public Shared Function nik() As String
        Return If(cyr(7006), cys(7006, 0, 0))
    End Function
    Public Shared Function niq() As String
        Return If(cyr(7012), cys(7012, 0, 0))
    End Function
    Public Shared Function njb() As String
        Return If(cyr(7023), cys(7023, 0, 0))
    End Function
    Public Shared Function nly() As String
        Return If(cyr(7098), cys(7098, 0, 0))
    End Function
    Public Shared Function nqe() As String
        Return If(cyr(7208), cys(7208, 0, 0))
    End Function
    Public Shared Function nqg() As String
        Return If(cyr(7210), cys(7210, 0, 0))
    End Function
    Public Shared Function nsa() As String
        ' 7256 is 0x1C58, so the result is U+FC58 (64600).
        Return If(cyr(7256), cys(7256, 0, 0))
    End Function
    Public Shared Function nsc() As String
        Return If(cyr(7258), cys(7258, 0, 0))
    End Function
    Public Shared Function nsd() As String
        Return If(cyr(7259), cys(7259, 0, 0))
    End Function
    Public Shared Function nse() As String
        Return If(cyr(7260), cys(7260, 0, 0))
    End Function
    Public Shared Function nsf() As String
        Return If(cyr(7261), cys(7261, 0, 0))
    End Function
    Public Shared Function nsg() As String
        Return If(cyr(7262), cys(7262, 0, 0))
    End Function
    Public Shared Function nsh() As String
        Return If(cyr(7263), cys(7263, 0, 0))
    End Function
    Public Shared Function nsi() As String
        Return If(cyr(7264), cys(7264, 0, 0))
    End Function
    Public Shared Function nsj() As String
        Return If(cyr(7265), cys(7265, 0, 0))
    End Function
    Public Shared Function nsk() As String
        Return If(cyr(7266), cys(7266, 0, 0))
    End Function
    Public Shared Function nsl() As String
        Return If(cyr(7267), cys(7267, 0, 0))
    End Function
    Public Shared Function nsm() As String
        Return If(cyr(7268), cys(7268, 0, 0))
    End Function
    Public Shared Function nso() As String
        Return If(cyr(7270), cys(7270, 0, 0))
    End Function
    Public Shared Function nsp() As String
        Return If(cyr(7271), cys(7271, 0, 0))
    End Function
    Public Shared Function nsq() As String
        Return If(cyr(7272), cys(7272, 0, 0))
    End Function
    Public Shared Function nsr() As String
        Return If(cyr(7273), cys(7273, 0, 0))
    End Function
    Public Shared Function nss() As String
        Return If(cyr(7274), cys(7274, 0, 0))
    End Function
    Public Shared Function nst() As String
        Return If(cyr(7275), cys(7275, 0, 0))
    End Function
    Public Shared Function nsu() As String
        Return If(cyr(7276), cys(7276, 0, 0))
    End Function
    Public Shared Function nsv() As String
        Return If(cyr(7277), cys(7277, 0, 0))
    End Function
    Public Shared Function nsw() As String
        Return If(cyr(7278), cys(7278, 0, 0))
    End Function
    Public Shared Function nsx() As String
        Return If(cyr(7279), cys(7279, 0, 0))
    End Function
    Public Shared Function nsy() As String
        Return If(cyr(7280), cys(7280, 0, 0))
    End Function
    Public Shared Function nsz() As String
        Return If(cyr(7281), cys(7281, 0, 0))
    End Function
    Public Shared Function nta() As String
        Return If(cyr(7282), cys(7282, 0, 0))
    End Function
    Public Shared Function ntb() As String
        Return If(cyr(7283), cys(7283, 0, 0))
    End Function
    Public Shared Function ntc() As String
        Return If(cyr(7284), cys(7284, 0, 0))
    End Function
    Public Shared Function ntd() As String
        Return If(cyr(7285), cys(7285, 0, 0))
    End Function
    Public Shared Function nte() As String
        Return If(cyr(7286), cys(7286, 0, 0))
    End Function
    Public Shared Function ntf() As String
        Return If(cyr(7287), cys(7287, 0, 0))
    End Function
    Public Shared Function ntg() As String
        Return If(cyr(7288), cys(7288, 0, 0))
    End Function
    Public Shared Function nth() As String
        Return If(cyr(7289), cys(7289, 0, 0))
    End Function
    Public Shared Function nti() As String
        Return If(cyr(7290), cys(7290, 0, 0))
    End Function
    Public Shared Function ntj() As String
        Return If(cyr(7291), cys(7291, 0, 0))
    End Function
    Public Shared Function ntk() As String
        Return If(cyr(7292), cys(7292, 0, 0))
    End Function
    Public Shared Function ntl() As String
        Return If(cyr(7293), cys(7293, 0, 0))
    End Function
    Public Shared Function ntm() As String
        Return If(cyr(7294), cys(7294, 0, 0))
    End Function
    Public Shared Function ntn() As String
        Return If(cyr(7295), cys(7295, 0, 0))
    End Function
    Public Shared Function nto() As String
        Return If(cyr(7296), cys(7296, 0, 0))
    End Function
    Public Shared Function ntp() As String
        Return If(cyr(7297), cys(7297, 0, 0))
    End Function
    Public Shared Function ntq() As String
        Return If(cyr(7298), cys(7298, 0, 0))
    End Function
    Public Shared Function ntr() As String
        Return If(cyr(7299), cys(7299, 0, 0))
    End Function
    Public Shared Function nts() As String
        ' Index 7300 gives U+FC84 (64644).
        Return If(cyr(7300), cys(7300, 0, 0))
    End Function
    Public Shared Function omv() As String
        ' 7797 is 0x1E75, giving U+FE75 (65141).
        Return If(cyr(7797), cys(7797, 0, 0))
    End Function
    Public Shared Function oqu() As String
        ' Index 7900 gives U+FEDC (65244).
        Return If(cyr(7900), cys(7900, 0, 0))
    End Function
    Public Shared Function oqv() As String
        Return If(cyr(7901), cys(7901, 0, 0))
    End Function
    Public Shared Function oss() As String
        ' 7950 is 0x1F0E, so the result is U+FF0E (65294).
        Return If(cyr(7950), cys(7950, 0, 0))
    End Function
    Public Shared Function ost() As String
        Return If(cyr(7951), cys(7951, 0, 0))
    End Function
    Public Shared Function osu() As String
        Return If(cyr(7952), cys(7952, 0, 0))
    End Function
    Public Shared Function osv() As String
        Return If(cyr(7953), cys(7953, 0, 0))
    End Function
    Public Shared Function osw() As String
        Return If(cyr(7954), cys(7954, 0, 0))
    End Function
    Public Shared Function osx() As String
        Return If(cyr(7955), cys(7955, 0, 0))
    End Function
    Public Shared Function osy() As String
        Return If(cyr(7956), cys(7956, 0, 0))
    End Function
    Public Shared Function osz() As String
        Return If(cyr(7957), cys(7957, 0, 0))
    End Function
    Public Shared Function ota() As String
        Return If(cyr(7958), cys(7958, 0, 0))
    End Function
    Public Shared Function otb() As String
        Return If(cyr(7959), cys(7959, 0, 0))
    End Function
    Public Shared Function otc() As String
        Return If(cyr(7960), cys(7960, 0, 0))
    End Function
    Public Shared Function otd() As String
        Return If(cyr(7961), cys(7961, 0, 0))
    End Function
    Public Shared Function ote() As String
        Return If(cyr(7962), cys(7962, 0, 0))
    End Function
    Public Shared Function otf() As String
        Return If(cyr(7963), cys(7963, 0, 0))
    End Function
    Public Shared Function otg() As String
        Return If(cyr(7964), cys(7964, 0, 0))
    End Function
    Public Shared Function oth() As String
        Return If(cyr(7965), cys(7965, 0, 0))
    End Function
    Public Shared Function oti() As String
        Return If(cyr(7966), cys(7966, 0, 0))
    End Function
    Public Shared Function otj() As String
        Return If(cyr(7967), cys(7967, 0, 0))
    End Function
    Public Shared Function otk() As String
        Return If(cyr(7968), cys(7968, 0, 0))
    End Function
    Public Shared Function otl() As String
        Return If(cyr(7969), cys(7969, 0, 0))
    End Function
    Public Shared Function otm() As String
        Return If(cyr(7970), cys(7970, 0, 0))
    End Function
    Public Shared Function otn() As String
        Return If(cyr(7971), cys(7971, 0, 0))
    End Function
    Public Shared Function oto() As String
        Return If(cyr(7972), cys(7972, 0, 0))
    End Function
    Public Shared Function otp() As String
        Return If(cyr(7973), cys(7973, 0, 0))
    End Function
    Public Shared Function otq() As String
        Return If(cyr(7974), cys(7974, 0, 0))
    End Function
    Public Shared Function otr() As String
        Return If(cyr(7975), cys(7975, 0, 0))
    End Function
    Public Shared Function ots() As String
        Return If(cyr(7976), cys(7976, 0, 0))
    End Function
    Public Shared Function ott() As String
        Return If(cyr(7977), cys(7977, 0, 0))
    End Function
    Public Shared Function otu() As String
        Return If(cyr(7978), cys(7978, 0, 0))
    End Function
    Public Shared Function otv() As String
        Return If(cyr(7979), cys(7979, 0, 0))
    End Function
    Public Shared Function otw() As String
        Return If(cyr(7980), cys(7980, 0, 0))
    End Function
    Public Shared Function otx() As String
        Return If(cyr(7981), cys(7981, 0, 0))
    End Function
    Public Shared Function oty() As String
        Return If(cyr(7982), cys(7982, 0, 0))
    End Function
    Public Shared Function otz() As String
        Return If(cyr(7983), cys(7983, 0, 0))
    End Function
    Public Shared Function oua() As String
        ' Index 7984, the highest read in this class, gives U+FF30 (65328). That leaves 207 code
        ' points below ChrW's 65535 limit.
        Return If(cyr(7984), cys(7984, 0, 0))
    End Function
    Public Shared Function oag() As String
        ' Index 7470 gives U+FD2E (64814), even though it is declared after the larger index 7984.
        Return If(cyr(7470), cys(7470, 0, 0))
    End Function
    Public Shared Function obj() As String
        Return If(cyr(7499), cys(7499, 0, 0))
    End Function
    Public Shared Function ogv() As String
        Return If(cyr(7641), cys(7641, 0, 0))
    End Function
    Public Shared Function ogw() As String
        Return If(cyr(7642), cys(7642, 0, 0))
    End Function
    Public Shared Function oie() As String
        Return If(cyr(7676), cys(7676, 0, 0))
    End Function
    Public Shared Function oih() As String
        Return If(cyr(7679), cys(7679, 0, 0))
    End Function
    Public Shared Function oii() As String
        Return If(cyr(7680), cys(7680, 0, 0))
    End Function
    Public Shared Function oij() As String
        Return If(cyr(7681), cys(7681, 0, 0))
    End Function
    Public Shared Function oim() As String
        Return If(cyr(7684), cys(7684, 0, 0))
    End Function
    Public Shared Function ojc() As String
        Return If(cyr(7700), cys(7700, 0, 0))
    End Function
    Public Shared Function ojh() As String
        Return If(cyr(7705), cys(7705, 0, 0))
    End Function
    Public Shared Function okb() As String
        Return If(cyr(7725), cys(7725, 0, 0))
    End Function
    Public Shared Function okc() As String
        Return If(cyr(7726), cys(7726, 0, 0))
    End Function
    Public Shared Function okd() As String
        Return If(cyr(7727), cys(7727, 0, 0))
    End Function
    Public Shared Function oke() As String
        Return If(cyr(7728), cys(7728, 0, 0))
    End Function
    Public Shared Function okf() As String
        Return If(cyr(7729), cys(7729, 0, 0))
    End Function
    Public Shared Function okg() As String
        Return If(cyr(7730), cys(7730, 0, 0))
    End Function
    Public Shared Function okh() As String
        Return If(cyr(7731), cys(7731, 0, 0))
    End Function
    Public Shared Function okn() As String
        Return If(cyr(7737), cys(7737, 0, 0))
    End Function
    Public Shared Function oko() As String
        Return If(cyr(7738), cys(7738, 0, 0))
    End Function
    Public Shared Function oku() As String
        Return If(cyr(7744), cys(7744, 0, 0))
    End Function
    Public Shared Function okv() As String
        ' 7745 is 0x1E41, giving U+FE41 (65089).
        Return If(cyr(7745), cys(7745, 0, 0))
    End Function

    Public Shared Function hzs() As String
        ' 3400 is 0xD48, so the result is U+ED48 (60744). The accessors from here read slots 3400
        ' to 3474 without a gap.
        Return If(cyr(3400), cys(3400, 0, 0))
    End Function
    Public Shared Function hzt() As String
        Return If(cyr(3401), cys(3401, 0, 0))
    End Function
    Public Shared Function hzu() As String
        Return If(cyr(3402), cys(3402, 0, 0))
    End Function
    Public Shared Function hzv() As String
        Return If(cyr(3403), cys(3403, 0, 0))
    End Function
    Public Shared Function hzw() As String
        Return If(cyr(3404), cys(3404, 0, 0))
    End Function
    Public Shared Function hzx() As String
        Return If(cyr(3405), cys(3405, 0, 0))
    End Function
    Public Shared Function hzy() As String
        Return If(cyr(3406), cys(3406, 0, 0))
    End Function
    Public Shared Function hzz() As String
        Return If(cyr(3407), cys(3407, 0, 0))
    End Function
    Public Shared Function iaa() As String
        Return If(cyr(3408), cys(3408, 0, 0))
    End Function
    Public Shared Function iab() As String
        Return If(cyr(3409), cys(3409, 0, 0))
    End Function
    Public Shared Function iac() As String
        Return If(cyr(3410), cys(3410, 0, 0))
    End Function
    Public Shared Function iad() As String
        Return If(cyr(3411), cys(3411, 0, 0))
    End Function
    Public Shared Function iae() As String
        Return If(cyr(3412), cys(3412, 0, 0))
    End Function
    Public Shared Function iaf() As String
        Return If(cyr(3413), cys(3413, 0, 0))
    End Function
    Public Shared Function iag() As String
        Return If(cyr(3414), cys(3414, 0, 0))
    End Function
    Public Shared Function iah() As String
        Return If(cyr(3415), cys(3415, 0, 0))
    End Function
    Public Shared Function iai() As String
        Return If(cyr(3416), cys(3416, 0, 0))
    End Function
    Public Shared Function iaj() As String
        Return If(cyr(3417), cys(3417, 0, 0))
    End Function
    Public Shared Function iak() As String
        Return If(cyr(3418), cys(3418, 0, 0))
    End Function
    Public Shared Function ial() As String
        Return If(cyr(3419), cys(3419, 0, 0))
    End Function
    Public Shared Function iam() As String
        Return If(cyr(3420), cys(3420, 0, 0))
    End Function
    Public Shared Function ian() As String
        Return If(cyr(3421), cys(3421, 0, 0))
    End Function
    Public Shared Function iao() As String
        Return If(cyr(3422), cys(3422, 0, 0))
    End Function
    Public Shared Function iap() As String
        Return If(cyr(3423), cys(3423, 0, 0))
    End Function
    Public Shared Function iaq() As String
        Return If(cyr(3424), cys(3424, 0, 0))
    End Function
    Public Shared Function iar() As String
        Return If(cyr(3425), cys(3425, 0, 0))
    End Function
    Public Shared Function ias() As String
        Return If(cyr(3426), cys(3426, 0, 0))
    End Function
    Public Shared Function iat() As String
        Return If(cyr(3427), cys(3427, 0, 0))
    End Function
    Public Shared Function iau() As String
        Return If(cyr(3428), cys(3428, 0, 0))
    End Function
    Public Shared Function iav() As String
        Return If(cyr(3429), cys(3429, 0, 0))
    End Function
    Public Shared Function iaw() As String
        Return If(cyr(3430), cys(3430, 0, 0))
    End Function
    Public Shared Function iax() As String
        Return If(cyr(3431), cys(3431, 0, 0))
    End Function
    Public Shared Function iay() As String
        Return If(cyr(3432), cys(3432, 0, 0))
    End Function
    Public Shared Function iaz() As String
        Return If(cyr(3433), cys(3433, 0, 0))
    End Function
    Public Shared Function iba() As String
        Return If(cyr(3434), cys(3434, 0, 0))
    End Function
    Public Shared Function ibb() As String
        Return If(cyr(3435), cys(3435, 0, 0))
    End Function
    Public Shared Function ibc() As String
        Return If(cyr(3436), cys(3436, 0, 0))
    End Function
    Public Shared Function ibd() As String
        Return If(cyr(3437), cys(3437, 0, 0))
    End Function
    Public Shared Function ibe() As String
        Return If(cyr(3438), cys(3438, 0, 0))
    End Function
    Public Shared Function ibf() As String
        Return If(cyr(3439), cys(3439, 0, 0))
    End Function
    Public Shared Function ibg() As String
        Return If(cyr(3440), cys(3440, 0, 0))
    End Function
    Public Shared Function ibh() As String
        Return If(cyr(3441), cys(3441, 0, 0))
    End Function
    Public Shared Function ibi() As String
        Return If(cyr(3442), cys(3442, 0, 0))
    End Function
    Public Shared Function ibj() As String
        Return If(cyr(3443), cys(3443, 0, 0))
    End Function
    Public Shared Function ibk() As String
        Return If(cyr(3444), cys(3444, 0, 0))
    End Function
    Public Shared Function ibl() As String
        Return If(cyr(3445), cys(3445, 0, 0))
    End Function
    Public Shared Function ibm() As String
        Return If(cyr(3446), cys(3446, 0, 0))
    End Function
    Public Shared Function ibn() As String
        Return If(cyr(3447), cys(3447, 0, 0))
    End Function
    Public Shared Function ibo() As String
        Return If(cyr(3448), cys(3448, 0, 0))
    End Function
    Public Shared Function ibp() As String
        Return If(cyr(3449), cys(3449, 0, 0))
    End Function
    Public Shared Function ibq() As String
        Return If(cyr(3450), cys(3450, 0, 0))
    End Function
    Public Shared Function ibr() As String
        Return If(cyr(3451), cys(3451, 0, 0))
    End Function
    Public Shared Function ibs() As String
        Return If(cyr(3452), cys(3452, 0, 0))
    End Function
    Public Shared Function ibt() As String
        Return If(cyr(3453), cys(3453, 0, 0))
    End Function
    Public Shared Function ibu() As String
        Return If(cyr(3454), cys(3454, 0, 0))
    End Function
    Public Shared Function ibv() As String
        Return If(cyr(3455), cys(3455, 0, 0))
    End Function
    Public Shared Function ibw() As String
        Return If(cyr(3456), cys(3456, 0, 0))
    End Function
    Public Shared Function ibx() As String
        Return If(cyr(3457), cys(3457, 0, 0))
    End Function
    Public Shared Function iby() As String
        Return If(cyr(3458), cys(3458, 0, 0))
    End Function
    Public Shared Function ibz() As String
        Return If(cyr(3459), cys(3459, 0, 0))
    End Function
    Public Shared Function ica() As String
        Return If(cyr(3460), cys(3460, 0, 0))
    End Function
    Public Shared Function icb() As String
        Return If(cyr(3461), cys(3461, 0, 0))
    End Function
    Public Shared Function icc() As String
        Return If(cyr(3462), cys(3462, 0, 0))
    End Function
    Public Shared Function icd() As String
        Return If(cyr(3463), cys(3463, 0, 0))
    End Function
    Public Shared Function ice() As String
        Return If(cyr(3464), cys(3464, 0, 0))
    End Function
    Public Shared Function icf() As String
        Return If(cyr(3465), cys(3465, 0, 0))
    End Function
    Public Shared Function icg() As String
        Return If(cyr(3466), cys(3466, 0, 0))
    End Function
    Public Shared Function ich() As String
        Return If(cyr(3467), cys(3467, 0, 0))
    End Function
    Public Shared Function ici() As String
        Return If(cyr(3468), cys(3468, 0, 0))
    End Function
    Public Shared Function icj() As String
        Return If(cyr(3469), cys(3469, 0, 0))
    End Function
    Public Shared Function ick() As String
        Return If(cyr(3470), cys(3470, 0, 0))
    End Function
    Public Shared Function icl() As String
        Return If(cyr(3471), cys(3471, 0, 0))
    End Function
    Public Shared Function icm() As String
        Return If(cyr(3472), cys(3472, 0, 0))
    End Function
    Public Shared Function icn() As String
        Return If(cyr(3473), cys(3473, 0, 0))
    End Function
    Public Shared Function ico() As String
        ' Index 3474 gives U+ED92 (60818), the end of the 3400 run.
        Return If(cyr(3474), cys(3474, 0, 0))
    End Function
    ''' <summary>
    ''' Allocates one slot for every index a three-letter accessor can have (zzz is 15575).
    ''' </summary>
    Shared Sub New()
        ' ReDim with upper bound 15575 creates 15576 slots, indexes 0 through 15575, all Nothing.
        ' A Shared Sub New runs before any shared member of ay is first used, so every accessor
        ' sees the array already sized. Because cyr is Friend, other code can still replace or
        ' resize it afterwards.
        ReDim cyr(15575)
    End Sub

    ''' <summary>
    ''' The hidden texts are not in this program: decodes nothing and returns a placeholder made from
    ''' the index alone (one private-use character), the same on every call, and keeps it in cyr.
    ''' </summary>
    Private Shared Function cys(index As Integer, start As Integer, length As Integer) As String
        ' The code point is 57344 (&HE000) plus the index, so index 863 becomes 58207 (U+E35F) and
        ' 7984 becomes 65328 (U+FF30). ChrW accepts at most 65535, so this works for indexes up to
        ' 8191. A larger index, although inside the array, makes ChrW throw ArgumentException
        ' before anything is stored.
        cyr(index) = ChrW(&HE000 + index)
        ' Returning cyr(index) hands back the reference now held in the slot, which is the same
        ' string that later calls will find there. The Char from ChrW was converted to a
        ' one-character String when it was assigned.
        Return cyr(index)
    End Function

End Class
End Namespace
