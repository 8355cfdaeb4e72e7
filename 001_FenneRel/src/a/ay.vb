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
    Public Shared Function GetText863() As String
        ' The two-operand If evaluates cys only when cyr(863) is Nothing. An empty string is not
        ' Nothing, so a slot holding "" is returned without calling cys. This method never writes
        ' the slot itself, so later calls skip cys only once a string has been stored there.
        ' Nothing here serialises callers, so two threads that both find the slot empty will each
        ' call cys.
        Return If(cyr(863), cys(863, 72966, 4))
    End Function
    Public Shared Function GetText864() As String
        ' Start values are chained: each one equals the previous call's start plus its length,
        ' here 72966 + 4 = 72970. The ranges are therefore adjacent and never overlap. Changing
        ' one length means shifting the start of every later entry by the same amount.
        Return If(cyr(864), cys(864, 72970, 9))
    End Function
    Public Shared Function GetText865() As String
        Return If(cyr(865), cys(865, 72979, 7))
    End Function
    Public Shared Function GetText866() As String
        Return If(cyr(866), cys(866, 72986, 8))
    End Function
    Public Shared Function GetText867() As String
        Return If(cyr(867), cys(867, 72994, 10))
    End Function
    Public Shared Function GetText868() As String
        Return If(cyr(868), cys(868, 73004, 8))
    End Function
    Public Shared Function GetText869() As String
        Return If(cyr(869), cys(869, 73012, 4))
    End Function
    Public Shared Function GetText870() As String
        Return If(cyr(870), cys(870, 73016, 6))
    End Function
    Public Shared Function GetText871() As String
        Return If(cyr(871), cys(871, 73022, 6))
    End Function
    Public Shared Function GetText872() As String
        Return If(cyr(872), cys(872, 73028, 4))
    End Function
    Public Shared Function GetText873() As String
        Return If(cyr(873), cys(873, 73032, 6))
    End Function
    Public Shared Function GetText874() As String
        Return If(cyr(874), cys(874, 73038, 15))
    End Function
    Public Shared Function GetText875() As String
        ' Length 2 is among the shortest here. The start is 73053 = 73038 + 15, carried over from
        ' entry 874.
        Return If(cyr(875), cys(875, 73053, 2))
    End Function
    Public Shared Function GetText876() As String
        ' 73055 = 73053 + 2, and the next entry begins at 73055 + 19 = 73074.
        Return If(cyr(876), cys(876, 73055, 19))
    End Function
    Public Shared Function GetText877() As String
        Return If(cyr(877), cys(877, 73074, 7))
    End Function
    Public Shared Function GetText878() As String
        Return If(cyr(878), cys(878, 73081, 9))
    End Function
    Public Shared Function GetText879() As String
        Return If(cyr(879), cys(879, 73090, 5))
    End Function
    Public Shared Function GetText880() As String
        Return If(cyr(880), cys(880, 73095, 6))
    End Function
    Public Shared Function GetText881() As String
        Return If(cyr(881), cys(881, 73101, 5))
    End Function
    Public Shared Function GetText882() As String
        Return If(cyr(882), cys(882, 73106, 7))
    End Function
    Public Shared Function GetText883() As String
        Return If(cyr(883), cys(883, 73113, 7))
    End Function
    Public Shared Function GetText884() As String
        Return If(cyr(884), cys(884, 73120, 5))
    End Function
    Public Shared Function GetText885() As String
        Return If(cyr(885), cys(885, 73125, 6))
    End Function
    Public Shared Function GetText886() As String
        Return If(cyr(886), cys(886, 73131, 3))
    End Function
    Public Shared Function GetText887() As String
        Return If(cyr(887), cys(887, 73134, 12))
    End Function
    Public Shared Function GetText888() As String
        Return If(cyr(888), cys(888, 73146, 17))
    End Function
    Public Shared Function GetText889() As String
        Return If(cyr(889), cys(889, 73163, 3))
    End Function
    Public Shared Function GetText890() As String
        Return If(cyr(890), cys(890, 73166, 3))
    End Function
    Public Shared Function GetText891() As String
        Return If(cyr(891), cys(891, 73169, 6))
    End Function
    Public Shared Function GetText892() As String
        Return If(cyr(892), cys(892, 73175, 3))
    End Function
    Public Shared Function GetText893() As String
        ' Entries 893 to 898 all have length 3, so their starts step by 3: 73178, 73181 and so on
        ' up to 73193.
        Return If(cyr(893), cys(893, 73178, 3))
    End Function
    Public Shared Function GetText894() As String
        Return If(cyr(894), cys(894, 73181, 3))
    End Function
    Public Shared Function GetText895() As String
        Return If(cyr(895), cys(895, 73184, 3))
    End Function
    Public Shared Function GetText896() As String
        Return If(cyr(896), cys(896, 73187, 3))
    End Function
    Public Shared Function GetText897() As String
        Return If(cyr(897), cys(897, 73190, 3))
    End Function
    Public Shared Function GetText898() As String
        Return If(cyr(898), cys(898, 73193, 3))
    End Function
    Public Shared Function GetText899() As String
        Return If(cyr(899), cys(899, 73196, 7))
    End Function
    Public Shared Function GetText900() As String
        Return If(cyr(900), cys(900, 73203, 12))
    End Function
    Public Shared Function GetText901() As String
        ' Entries 901 to 910 all have length 7, so their starts run from 73215 to 73215 + 9 × 7 =
        ' 73278.
        Return If(cyr(901), cys(901, 73215, 7))
    End Function
    Public Shared Function GetText902() As String
        Return If(cyr(902), cys(902, 73222, 7))
    End Function
    Public Shared Function GetText903() As String
        Return If(cyr(903), cys(903, 73229, 7))
    End Function
    Public Shared Function GetText904() As String
        Return If(cyr(904), cys(904, 73236, 7))
    End Function
    Public Shared Function GetText905() As String
        Return If(cyr(905), cys(905, 73243, 7))
    End Function
    Public Shared Function GetText906() As String
        Return If(cyr(906), cys(906, 73250, 7))
    End Function
    Public Shared Function GetText907() As String
        Return If(cyr(907), cys(907, 73257, 7))
    End Function
    Public Shared Function GetText908() As String
        Return If(cyr(908), cys(908, 73264, 7))
    End Function
    Public Shared Function GetText909() As String
        Return If(cyr(909), cys(909, 73271, 7))
    End Function
    Public Shared Function GetText910() As String
        Return If(cyr(910), cys(910, 73278, 7))
    End Function
    Public Shared Function GetText911() As String
        Return If(cyr(911), cys(911, 73285, 11))
    End Function
    Public Shared Function GetText912() As String
        Return If(cyr(912), cys(912, 73296, 8))
    End Function
    Public Shared Function GetText913() As String
        Return If(cyr(913), cys(913, 73304, 6))
    End Function
    Public Shared Function GetText914() As String
        Return If(cyr(914), cys(914, 73310, 16))
    End Function
    Public Shared Function GetText915() As String
        Return If(cyr(915), cys(915, 73326, 3))
    End Function
    Public Shared Function GetText916() As String
        Return If(cyr(916), cys(916, 73329, 3))
    End Function
    Public Shared Function GetText917() As String
        Return If(cyr(917), cys(917, 73332, 9))
    End Function
    Public Shared Function GetText918() As String
        Return If(cyr(918), cys(918, 73341, 13))
    End Function
    Public Shared Function GetText919() As String
        Return If(cyr(919), cys(919, 73354, 13))
    End Function
    Public Shared Function GetText920() As String
        Return If(cyr(920), cys(920, 73367, 4))
    End Function
    Public Shared Function GetText921() As String
        Return If(cyr(921), cys(921, 73371, 6))
    End Function
    Public Shared Function GetText922() As String
        Return If(cyr(922), cys(922, 73377, 7))
    End Function
    Public Shared Function GetText923() As String
        Return If(cyr(923), cys(923, 73384, 6))
    End Function
    Public Shared Function GetText924() As String
        Return If(cyr(924), cys(924, 73390, 7))
    End Function
    Public Shared Function GetText925() As String
        Return If(cyr(925), cys(925, 73397, 10))
    End Function
    Public Shared Function GetText926() As String
        Return If(cyr(926), cys(926, 73407, 14))
    End Function
    Public Shared Function GetText927() As String
        Return If(cyr(927), cys(927, 73421, 18))
    End Function
    Public Shared Function GetText928() As String
        Return If(cyr(928), cys(928, 73439, 9))
    End Function
    Public Shared Function GetText929() As String
        Return If(cyr(929), cys(929, 73448, 10))
    End Function
    Public Shared Function GetText930() As String
        Return If(cyr(930), cys(930, 73458, 3))
    End Function
    Public Shared Function GetText931() As String
        Return If(cyr(931), cys(931, 73461, 6))
    End Function
    Public Shared Function GetText932() As String
        Return If(cyr(932), cys(932, 73467, 3))
    End Function
    Public Shared Function GetText933() As String
        Return If(cyr(933), cys(933, 73470, 9))
    End Function
    Public Shared Function GetText934() As String
        Return If(cyr(934), cys(934, 73479, 3))
    End Function
    Public Shared Function GetText935() As String
        Return If(cyr(935), cys(935, 73482, 20))
    End Function
    Public Shared Function GetText936() As String
        Return If(cyr(936), cys(936, 73502, 13))
    End Function
    Public Shared Function GetText937() As String
        Return If(cyr(937), cys(937, 73515, 8))
    End Function
    Public Shared Function GetText938() As String
        Return If(cyr(938), cys(938, 73523, 10))
    End Function
    Public Shared Function GetText939() As String
        Return If(cyr(939), cys(939, 73533, 6))
    End Function
    Public Shared Function GetText940() As String
        Return If(cyr(940), cys(940, 73539, 6))
    End Function
    Public Shared Function GetText941() As String
        Return If(cyr(941), cys(941, 73545, 4))
    End Function
    Public Shared Function GetText942() As String
        Return If(cyr(942), cys(942, 73549, 12))
    End Function
    Public Shared Function GetText943() As String
        Return If(cyr(943), cys(943, 73561, 11))
    End Function
    Public Shared Function GetText944() As String
        Return If(cyr(944), cys(944, 73572, 12))
    End Function
    Public Shared Function GetText945() As String
        Return If(cyr(945), cys(945, 73584, 8))
    End Function
    Public Shared Function GetText946() As String
        Return If(cyr(946), cys(946, 73592, 6))
    End Function
    Public Shared Function GetText947() As String
        Return If(cyr(947), cys(947, 73598, 8))
    End Function
    Public Shared Function GetText948() As String
        Return If(cyr(948), cys(948, 73606, 13))
    End Function
    Public Shared Function GetText949() As String
        Return If(cyr(949), cys(949, 73619, 12))
    End Function
    Public Shared Function GetText950() As String
        Return If(cyr(950), cys(950, 73631, 10))
    End Function
    Public Shared Function GetText951() As String
        Return If(cyr(951), cys(951, 73641, 7))
    End Function
    Public Shared Function GetText952() As String
        Return If(cyr(952), cys(952, 73648, 11))
    End Function
    Public Shared Function GetText953() As String
        Return If(cyr(953), cys(953, 73659, 21))
    End Function
    Public Shared Function GetText954() As String
        Return If(cyr(954), cys(954, 73680, 14))
    End Function
    Public Shared Function GetText955() As String
        Return If(cyr(955), cys(955, 73694, 7))
    End Function
    Public Shared Function GetText956() As String
        Return If(cyr(956), cys(956, 73701, 4))
    End Function
    Public Shared Function GetText957() As String
        Return If(cyr(957), cys(957, 73705, 7))
    End Function
    Public Shared Function GetText958() As String
        Return If(cyr(958), cys(958, 73712, 8))
    End Function
    Public Shared Function GetText959() As String
        Return If(cyr(959), cys(959, 73720, 14))
    End Function
    Public Shared Function GetText960() As String
        Return If(cyr(960), cys(960, 73734, 13))
    End Function
    Public Shared Function GetText961() As String
        Return If(cyr(961), cys(961, 73747, 10))
    End Function
    Public Shared Function GetText962() As String
        Return If(cyr(962), cys(962, 73757, 6))
    End Function
    Public Shared Function GetText963() As String
        Return If(cyr(963), cys(963, 73763, 16))
    End Function
    Public Shared Function GetText964() As String
        Return If(cyr(964), cys(964, 73779, 22))
    End Function
    Public Shared Function GetText965() As String
        Return If(cyr(965), cys(965, 73801, 20))
    End Function
    Public Shared Function GetText966() As String
        Return If(cyr(966), cys(966, 73821, 16))
    End Function
    Public Shared Function GetText967() As String
        Return If(cyr(967), cys(967, 73837, 21))
    End Function
    Public Shared Function GetText968() As String
        Return If(cyr(968), cys(968, 73858, 19))
    End Function
    Public Shared Function GetText969() As String
        Return If(cyr(969), cys(969, 73877, 18))
    End Function
    Public Shared Function GetText970() As String
        ' Length 29 is the longest in this stretch. The start is 73895 = 73877 + 18, and entry 971
        ' begins at 73895 + 29 = 73924.
        Return If(cyr(970), cys(970, 73895, 29))
    End Function
    Public Shared Function GetText971() As String
        ' Entries 971 to 975 all have length 10, so their starts are 73924, 73934, 73944, 73954
        ' and 73964.
        Return If(cyr(971), cys(971, 73924, 10))
    End Function
    Public Shared Function GetText972() As String
        Return If(cyr(972), cys(972, 73934, 10))
    End Function
    Public Shared Function GetText973() As String
        Return If(cyr(973), cys(973, 73944, 10))
    End Function
    Public Shared Function GetText974() As String
        Return If(cyr(974), cys(974, 73954, 10))
    End Function
    Public Shared Function GetText975() As String
        Return If(cyr(975), cys(975, 73964, 10))
    End Function
    Public Shared Function GetText976() As String
        Return If(cyr(976), cys(976, 73974, 5))
    End Function
    Public Shared Function GetText977() As String
        Return If(cyr(977), cys(977, 73979, 10))
    End Function
    Public Shared Function GetText978() As String
        Return If(cyr(978), cys(978, 73989, 5))
    End Function
    Public Shared Function GetText979() As String
        Return If(cyr(979), cys(979, 73994, 5))
    End Function
    Public Shared Function GetText980() As String
        Return If(cyr(980), cys(980, 73999, 4))
    End Function
    Public Shared Function GetText981() As String
        Return If(cyr(981), cys(981, 74003, 6))
    End Function
    Public Shared Function GetText982() As String
        Return If(cyr(982), cys(982, 74009, 6))
    End Function
    Public Shared Function GetText983() As String
        Return If(cyr(983), cys(983, 74015, 3))
    End Function
    Public Shared Function GetText984() As String
        Return If(cyr(984), cys(984, 74018, 10))
    End Function
    Public Shared Function GetText985() As String
        Return If(cyr(985), cys(985, 74028, 9))
    End Function
    Public Shared Function GetText986() As String
        Return If(cyr(986), cys(986, 74037, 10))
    End Function
    Public Shared Function GetText987() As String
        Return If(cyr(987), cys(987, 74047, 9))
    End Function
    Public Shared Function GetText988() As String
        Return If(cyr(988), cys(988, 74056, 3))
    End Function
    Public Shared Function GetText989() As String
        Return If(cyr(989), cys(989, 74059, 7))
    End Function
    Public Shared Function GetText990() As String
        Return If(cyr(990), cys(990, 74066, 5))
    End Function
    Public Shared Function GetText991() As String
        Return If(cyr(991), cys(991, 74071, 10))
    End Function
    Public Shared Function GetText992() As String
        Return If(cyr(992), cys(992, 74081, 15))
    End Function
    Public Shared Function GetText993() As String
        Return If(cyr(993), cys(993, 74096, 7))
    End Function
    Public Shared Function GetText994() As String
        Return If(cyr(994), cys(994, 74103, 10))
    End Function
    Public Shared Function GetText995() As String
        Return If(cyr(995), cys(995, 74113, 14))
    End Function
    Public Shared Function GetText996() As String
        Return If(cyr(996), cys(996, 74127, 10))
    End Function
    Public Shared Function GetText997() As String
        Return If(cyr(997), cys(997, 74137, 9))
    End Function
    Public Shared Function GetText998() As String
        Return If(cyr(998), cys(998, 74146, 11))
    End Function
    Public Shared Function GetText999() As String
        Return If(cyr(999), cys(999, 74157, 11))
    End Function
    Public Shared Function GetText1000() As String
        ' The chaining continues across the change to four-digit names: 74168 = 74157 + 11 from
        ' entry 999.
        Return If(cyr(1000), cys(1000, 74168, 11))
    End Function
    Public Shared Function GetText1001() As String
        Return If(cyr(1001), cys(1001, 74179, 13))
    End Function
    Public Shared Function GetText1002() As String
        Return If(cyr(1002), cys(1002, 74192, 13))
    End Function
    Public Shared Function GetText1003() As String
        Return If(cyr(1003), cys(1003, 74205, 10))
    End Function
    Public Shared Function GetText1004() As String
        Return If(cyr(1004), cys(1004, 74215, 13))
    End Function
    Public Shared Function GetText1005() As String
        Return If(cyr(1005), cys(1005, 74228, 13))
    End Function
    Public Shared Function GetText1006() As String
        Return If(cyr(1006), cys(1006, 74241, 7))
    End Function
    Public Shared Function GetText1007() As String
        Return If(cyr(1007), cys(1007, 74248, 6))
    End Function
    Public Shared Function GetText1008() As String
        Return If(cyr(1008), cys(1008, 74254, 8))
    End Function
    Public Shared Function GetText1009() As String
        Return If(cyr(1009), cys(1009, 74262, 5))
    End Function
    Public Shared Function GetText1010() As String
        Return If(cyr(1010), cys(1010, 74267, 7))
    End Function
    Public Shared Function GetText1011() As String
        Return If(cyr(1011), cys(1011, 74274, 8))
    End Function
    Public Shared Function GetText1012() As String
        Return If(cyr(1012), cys(1012, 74282, 6))
    End Function
    Public Shared Function GetText1013() As String
        Return If(cyr(1013), cys(1013, 74288, 7))
    End Function
    Public Shared Function GetText1014() As String
        Return If(cyr(1014), cys(1014, 74295, 2))
    End Function
    Public Shared Function GetText1015() As String
        Return If(cyr(1015), cys(1015, 74297, 3))
    End Function
    Public Shared Function GetText1016() As String
        Return If(cyr(1016), cys(1016, 74300, 3))
    End Function
    Public Shared Function GetText1017() As String
        Return If(cyr(1017), cys(1017, 74303, 9))
    End Function
    Public Shared Function GetText1018() As String
        Return If(cyr(1018), cys(1018, 74312, 5))
    End Function
    Public Shared Function GetText1019() As String
        Return If(cyr(1019), cys(1019, 74317, 3))
    End Function
    Public Shared Function GetText1020() As String
        Return If(cyr(1020), cys(1020, 74320, 9))
    End Function
    Public Shared Function GetText1021() As String
        Return If(cyr(1021), cys(1021, 74329, 13))
    End Function
    Public Shared Function GetText1022() As String
        Return If(cyr(1022), cys(1022, 74342, 17))
    End Function
    Public Shared Function GetText1023() As String
        Return If(cyr(1023), cys(1023, 74359, 18))
    End Function
    Public Shared Function GetText1024() As String
        Return If(cyr(1024), cys(1024, 74377, 7))
    End Function
    Public Shared Function GetText1025() As String
        Return If(cyr(1025), cys(1025, 74384, 10))
    End Function
    Public Shared Function GetText1026() As String
        Return If(cyr(1026), cys(1026, 74394, 7))
    End Function
    Public Shared Function GetText1027() As String
        Return If(cyr(1027), cys(1027, 74401, 8))
    End Function
    Public Shared Function GetText1028() As String
        Return If(cyr(1028), cys(1028, 74409, 15))
    End Function
    Public Shared Function GetText1029() As String
        Return If(cyr(1029), cys(1029, 74424, 14))
    End Function
    Public Shared Function GetText1030() As String
        Return If(cyr(1030), cys(1030, 74438, 18))
    End Function
    Public Shared Function GetText1031() As String
        Return If(cyr(1031), cys(1031, 74456, 18))
    End Function
    Public Shared Function GetText1032() As String
        Return If(cyr(1032), cys(1032, 74474, 3))
    End Function
    Public Shared Function GetText1033() As String
        Return If(cyr(1033), cys(1033, 74477, 8))
    End Function
    Public Shared Function GetText1034() As String
        Return If(cyr(1034), cys(1034, 74485, 11))
    End Function
    Public Shared Function GetText1035() As String
        Return If(cyr(1035), cys(1035, 74496, 10))
    End Function
    Public Shared Function GetText1036() As String
        Return If(cyr(1036), cys(1036, 74506, 4))
    End Function
    Public Shared Function GetText1037() As String
        Return If(cyr(1037), cys(1037, 74510, 3))
    End Function
    Public Shared Function GetText1038() As String
        Return If(cyr(1038), cys(1038, 74513, 6))
    End Function
    Public Shared Function GetText1039() As String
        Return If(cyr(1039), cys(1039, 74519, 7))
    End Function
    Public Shared Function GetText1040() As String
        Return If(cyr(1040), cys(1040, 74526, 6))
    End Function
    Public Shared Function GetText1041() As String
        Return If(cyr(1041), cys(1041, 74532, 6))
    End Function
    Public Shared Function GetText1042() As String
        Return If(cyr(1042), cys(1042, 74538, 10))
    End Function
    Public Shared Function GetText1043() As String
        Return If(cyr(1043), cys(1043, 74548, 5))
    End Function
    Public Shared Function GetText1044() As String
        Return If(cyr(1044), cys(1044, 74553, 7))
    End Function
    Public Shared Function GetText1045() As String
        Return If(cyr(1045), cys(1045, 74560, 13))
    End Function
    Public Shared Function GetText1046() As String
        Return If(cyr(1046), cys(1046, 74573, 5))
    End Function
    Public Shared Function GetText1047() As String
        Return If(cyr(1047), cys(1047, 74578, 7))
    End Function
    Public Shared Function GetText1048() As String
        Return If(cyr(1048), cys(1048, 74585, 6))
    End Function
    Public Shared Function GetText1049() As String
        Return If(cyr(1049), cys(1049, 74591, 8))
    End Function
    Public Shared Function GetText1050() As String
        Return If(cyr(1050), cys(1050, 74599, 18))
    End Function
    Public Shared Function GetText1051() As String
        Return If(cyr(1051), cys(1051, 74617, 20))
    End Function
    Public Shared Function GetText1052() As String
        Return If(cyr(1052), cys(1052, 74637, 4))
    End Function
    Public Shared Function GetText1053() As String
        Return If(cyr(1053), cys(1053, 74641, 4))
    End Function
    Public Shared Function GetText1054() As String
        Return If(cyr(1054), cys(1054, 74645, 19))
    End Function
    Public Shared Function GetText1055() As String
        ' The start is 74664 = 74645 + 19, and entry 1056 begins at 74664 + 23 = 74687.
        Return If(cyr(1055), cys(1055, 74664, 23))
    End Function
    Public Shared Function GetText1056() As String
        Return If(cyr(1056), cys(1056, 74687, 10))
    End Function
    Public Shared Function GetText1057() As String
        Return If(cyr(1057), cys(1057, 74697, 3))
    End Function
    Public Shared Function GetText1058() As String
        Return If(cyr(1058), cys(1058, 74700, 6))
    End Function
    Public Shared Function GetText1059() As String
        Return If(cyr(1059), cys(1059, 74706, 4))
    End Function
    Public Shared Function GetText1060() As String
        Return If(cyr(1060), cys(1060, 74710, 3))
    End Function
    Public Shared Function GetText1061() As String
        Return If(cyr(1061), cys(1061, 74713, 4))
    End Function
    Public Shared Function GetText1062() As String
        Return If(cyr(1062), cys(1062, 74717, 2))
    End Function
    Public Shared Function GetText1063() As String
        Return If(cyr(1063), cys(1063, 74719, 3))
    End Function
    Public Shared Function GetText1064() As String
        Return If(cyr(1064), cys(1064, 74722, 8))
    End Function
    Public Shared Function GetText1065() As String
        Return If(cyr(1065), cys(1065, 74730, 6))
    End Function
    Public Shared Function GetText1066() As String
        Return If(cyr(1066), cys(1066, 74736, 3))
    End Function
    Public Shared Function GetText1067() As String
        Return If(cyr(1067), cys(1067, 74739, 6))
    End Function
    Public Shared Function GetText1068() As String
        Return If(cyr(1068), cys(1068, 74745, 5))
    End Function
    Public Shared Function GetText1069() As String
        Return If(cyr(1069), cys(1069, 74750, 12))
    End Function
    Public Shared Function GetText1070() As String
        Return If(cyr(1070), cys(1070, 74762, 9))
    End Function
    Public Shared Function GetText1071() As String
        Return If(cyr(1071), cys(1071, 74771, 5))
    End Function
    Public Shared Function GetText1072() As String
        Return If(cyr(1072), cys(1072, 74776, 10))
    End Function
    Public Shared Function GetText1073() As String
        Return If(cyr(1073), cys(1073, 74786, 9))
    End Function
    Public Shared Function GetText1074() As String
        Return If(cyr(1074), cys(1074, 74795, 3))
    End Function
    Public Shared Function GetText1075() As String
        Return If(cyr(1075), cys(1075, 74798, 12))
    End Function
    Public Shared Function GetText1076() As String
        Return If(cyr(1076), cys(1076, 74810, 3))
    End Function
    Public Shared Function GetText1077() As String
        Return If(cyr(1077), cys(1077, 74813, 4))
    End Function
    Public Shared Function GetText1078() As String
        Return If(cyr(1078), cys(1078, 74817, 3))
    End Function
    Public Shared Function GetText1079() As String
        Return If(cyr(1079), cys(1079, 74820, 4))
    End Function
    Public Shared Function GetText1080() As String
        Return If(cyr(1080), cys(1080, 74824, 2))
    End Function
    Public Shared Function GetText1081() As String
        Return If(cyr(1081), cys(1081, 74826, 3))
    End Function
    Public Shared Function GetText1082() As String
        Return If(cyr(1082), cys(1082, 74829, 3))
    End Function
    Public Shared Function GetText1083() As String
        Return If(cyr(1083), cys(1083, 74832, 3))
    End Function
    Public Shared Function GetText1084() As String
        Return If(cyr(1084), cys(1084, 74835, 8))
    End Function
    Public Shared Function GetText1085() As String
        Return If(cyr(1085), cys(1085, 74843, 17))
    End Function
    Public Shared Function GetText1086() As String
        Return If(cyr(1086), cys(1086, 74860, 3))
    End Function
    Public Shared Function GetText1087() As String
        Return If(cyr(1087), cys(1087, 74863, 6))
    End Function
    Public Shared Function GetText1088() As String
        Return If(cyr(1088), cys(1088, 74869, 6))
    End Function
    Public Shared Function GetText1089() As String
        Return If(cyr(1089), cys(1089, 74875, 17))
    End Function
    Public Shared Function GetText1090() As String
        Return If(cyr(1090), cys(1090, 74892, 7))
    End Function
    Public Shared Function GetText1091() As String
        Return If(cyr(1091), cys(1091, 74899, 3))
    End Function
    Public Shared Function GetText1092() As String
        Return If(cyr(1092), cys(1092, 74902, 3))
    End Function
    Public Shared Function GetText1093() As String
        Return If(cyr(1093), cys(1093, 74905, 6))
    End Function
    Public Shared Function GetText1094() As String
        Return If(cyr(1094), cys(1094, 74911, 3))
    End Function
    Public Shared Function GetText1095() As String
        Return If(cyr(1095), cys(1095, 74914, 7))
    End Function
    Public Shared Function GetText1096() As String
        Return If(cyr(1096), cys(1096, 74921, 7))
    End Function
    Public Shared Function GetText1097() As String
        Return If(cyr(1097), cys(1097, 74928, 11))
    End Function
    Public Shared Function GetText1098() As String
        Return If(cyr(1098), cys(1098, 74939, 3))
    End Function
    Public Shared Function GetText1099() As String
        Return If(cyr(1099), cys(1099, 74942, 20))
    End Function
    Public Shared Function GetText1100() As String
        Return If(cyr(1100), cys(1100, 74962, 2))
    End Function
    Public Shared Function GetText1101() As String
        ' The start is 74964 = 74962 + 2, following the length-2 entry 1100, and entry 1102 begins
        ' at 74964 + 23 = 74987.
        Return If(cyr(1101), cys(1101, 74964, 23))
    End Function
    Public Shared Function GetText1102() As String
        Return If(cyr(1102), cys(1102, 74987, 14))
    End Function
    Public Shared Function GetText1103() As String
        Return If(cyr(1103), cys(1103, 75001, 3))
    End Function
    Public Shared Function GetText1104() As String
        Return If(cyr(1104), cys(1104, 75004, 6))
    End Function
    Public Shared Function GetText1105() As String
        Return If(cyr(1105), cys(1105, 75010, 4))
    End Function
    Public Shared Function GetText1106() As String
        Return If(cyr(1106), cys(1106, 75014, 5))
    End Function
    Public Shared Function GetText1107() As String
        Return If(cyr(1107), cys(1107, 75019, 6))
    End Function
    Public Shared Function GetText1108() As String
        Return If(cyr(1108), cys(1108, 75025, 17))
    End Function
    Public Shared Function GetText1109() As String
        Return If(cyr(1109), cys(1109, 75042, 8))
    End Function
    Public Shared Function GetText1110() As String
        Return If(cyr(1110), cys(1110, 75050, 5))
    End Function
    Public Shared Function GetText1111() As String
        ' Length 1 is the smallest in the file. The start is 75055 = 75050 + 5, and entry 1112
        ' begins at 75056.
        Return If(cyr(1111), cys(1111, 75055, 1))
    End Function
    Public Shared Function GetText1112() As String
        Return If(cyr(1112), cys(1112, 75056, 2))
    End Function
    Public Shared Function GetText1113() As String
        Return If(cyr(1113), cys(1113, 75058, 4))
    End Function
    Public Shared Function GetText1114() As String
        Return If(cyr(1114), cys(1114, 75062, 15))
    End Function
    Public Shared Function GetText1115() As String
        Return If(cyr(1115), cys(1115, 75077, 10))
    End Function
    Public Shared Function GetText1116() As String
        ' The start is 75087 = 75077 + 10, and entry 1117 begins at 75087 + 27 = 75114.
        Return If(cyr(1116), cys(1116, 75087, 27))
    End Function
    Public Shared Function GetText1117() As String
        Return If(cyr(1117), cys(1117, 75114, 5))
    End Function
    Public Shared Function GetText1118() As String
        ' The start is 75119 = 75114 + 5, and entry 1119 begins at 75119 + 38 = 75157.
        Return If(cyr(1118), cys(1118, 75119, 38))
    End Function
    Public Shared Function GetText1119() As String
        Return If(cyr(1119), cys(1119, 75157, 2))
    End Function
    Public Shared Function GetText1120() As String
        Return If(cyr(1120), cys(1120, 75159, 15))
    End Function
    Public Shared Function GetText1121() As String
        ' Entries 1121 to 1130 all have length 5, so their starts run from 75174 to 75174 + 9 × 5
        ' = 75219.
        Return If(cyr(1121), cys(1121, 75174, 5))
    End Function
    Public Shared Function GetText1122() As String
        Return If(cyr(1122), cys(1122, 75179, 5))
    End Function
    Public Shared Function GetText1123() As String
        Return If(cyr(1123), cys(1123, 75184, 5))
    End Function
    Public Shared Function GetText1124() As String
        Return If(cyr(1124), cys(1124, 75189, 5))
    End Function
    Public Shared Function GetText1125() As String
        Return If(cyr(1125), cys(1125, 75194, 5))
    End Function
    Public Shared Function GetText1126() As String
        Return If(cyr(1126), cys(1126, 75199, 5))
    End Function
    Public Shared Function GetText1127() As String
        Return If(cyr(1127), cys(1127, 75204, 5))
    End Function
    Public Shared Function GetText1128() As String
        Return If(cyr(1128), cys(1128, 75209, 5))
    End Function
    Public Shared Function GetText1129() As String
        Return If(cyr(1129), cys(1129, 75214, 5))
    End Function
    Public Shared Function GetText1130() As String
        Return If(cyr(1130), cys(1130, 75219, 5))
    End Function
    Public Shared Function GetText1131() As String
        Return If(cyr(1131), cys(1131, 75224, 4))
    End Function
    Public Shared Function GetText1132() As String
        Return If(cyr(1132), cys(1132, 75228, 11))
    End Function
    Public Shared Function GetText1133() As String
        Return If(cyr(1133), cys(1133, 75239, 3))
    End Function
    Public Shared Function GetText1134() As String
        Return If(cyr(1134), cys(1134, 75242, 10))
    End Function
    Public Shared Function GetText1135() As String
        Return If(cyr(1135), cys(1135, 75252, 3))
    End Function
    Public Shared Function GetText1136() As String
        Return If(cyr(1136), cys(1136, 75255, 8))
    End Function
    Public Shared Function GetText1137() As String
        Return If(cyr(1137), cys(1137, 75263, 11))
    End Function
    Public Shared Function GetText1138() As String
        Return If(cyr(1138), cys(1138, 75274, 7))
    End Function
    Public Shared Function GetText1139() As String
        Return If(cyr(1139), cys(1139, 75281, 8))
    End Function
    Public Shared Function GetText1140() As String
        Return If(cyr(1140), cys(1140, 75289, 7))
    End Function
    Public Shared Function GetText1141() As String
        Return If(cyr(1141), cys(1141, 75296, 8))
    End Function
    Public Shared Function GetText1142() As String
        Return If(cyr(1142), cys(1142, 75304, 9))
    End Function
    Public Shared Function GetText1143() As String
        Return If(cyr(1143), cys(1143, 75313, 13))
    End Function
    Public Shared Function GetText1144() As String
        Return If(cyr(1144), cys(1144, 75326, 8))
    End Function
    Public Shared Function GetText1145() As String
        Return If(cyr(1145), cys(1145, 75334, 15))
    End Function
    Public Shared Function GetText1146() As String
        Return If(cyr(1146), cys(1146, 75349, 10))
    End Function
    Public Shared Function GetText1147() As String
        Return If(cyr(1147), cys(1147, 75359, 14))
    End Function
    Public Shared Function GetText1148() As String
        Return If(cyr(1148), cys(1148, 75373, 9))
    End Function
    Public Shared Function GetText1149() As String
        Return If(cyr(1149), cys(1149, 75382, 12))
    End Function
    Public Shared Function GetText1150() As String
        Return If(cyr(1150), cys(1150, 75394, 15))
    End Function
    Public Shared Function GetText1151() As String
        Return If(cyr(1151), cys(1151, 75409, 11))
    End Function
    Public Shared Function GetText1152() As String
        Return If(cyr(1152), cys(1152, 75420, 10))
    End Function
    Public Shared Function GetText1153() As String
        Return If(cyr(1153), cys(1153, 75430, 10))
    End Function
    Public Shared Function GetText1154() As String
        Return If(cyr(1154), cys(1154, 75440, 7))
    End Function
    Public Shared Function GetText1155() As String
        Return If(cyr(1155), cys(1155, 75447, 8))
    End Function
    Public Shared Function GetText1156() As String
        Return If(cyr(1156), cys(1156, 75455, 8))
    End Function
    Public Shared Function GetText1157() As String
        Return If(cyr(1157), cys(1157, 75463, 7))
    End Function
    Public Shared Function GetText1158() As String
        Return If(cyr(1158), cys(1158, 75470, 7))
    End Function
    Public Shared Function GetText1159() As String
        Return If(cyr(1159), cys(1159, 75477, 5))
    End Function
    Public Shared Function GetText1160() As String
        Return If(cyr(1160), cys(1160, 75482, 14))
    End Function
    Public Shared Function GetText1161() As String
        Return If(cyr(1161), cys(1161, 75496, 9))
    End Function
    Public Shared Function GetText1162() As String
        Return If(cyr(1162), cys(1162, 75505, 12))
    End Function
    Public Shared Function GetText1163() As String
        Return If(cyr(1163), cys(1163, 75517, 7))
    End Function
    Public Shared Function GetText1164() As String
        Return If(cyr(1164), cys(1164, 75524, 7))
    End Function
    Public Shared Function GetText1165() As String
        Return If(cyr(1165), cys(1165, 75531, 6))
    End Function
    Public Shared Function GetText1166() As String
        Return If(cyr(1166), cys(1166, 75537, 5))
    End Function
    Public Shared Function GetText1167() As String
        Return If(cyr(1167), cys(1167, 75542, 8))
    End Function
    Public Shared Function GetText1168() As String
        Return If(cyr(1168), cys(1168, 75550, 15))
    End Function
    Public Shared Function GetText1169() As String
        Return If(cyr(1169), cys(1169, 75565, 21))
    End Function
    Public Shared Function GetText1170() As String
        ' Entries 1170 to 1178 all have length 3, so their starts run from 75586 to 75586 + 8 × 3
        ' = 75610.
        Return If(cyr(1170), cys(1170, 75586, 3))
    End Function
    Public Shared Function GetText1171() As String
        Return If(cyr(1171), cys(1171, 75589, 3))
    End Function
    Public Shared Function GetText1172() As String
        Return If(cyr(1172), cys(1172, 75592, 3))
    End Function
    Public Shared Function GetText1173() As String
        Return If(cyr(1173), cys(1173, 75595, 3))
    End Function
    Public Shared Function GetText1174() As String
        Return If(cyr(1174), cys(1174, 75598, 3))
    End Function
    Public Shared Function GetText1175() As String
        Return If(cyr(1175), cys(1175, 75601, 3))
    End Function
    Public Shared Function GetText1176() As String
        Return If(cyr(1176), cys(1176, 75604, 3))
    End Function
    Public Shared Function GetText1177() As String
        Return If(cyr(1177), cys(1177, 75607, 3))
    End Function
    Public Shared Function GetText1178() As String
        Return If(cyr(1178), cys(1178, 75610, 3))
    End Function
    Public Shared Function GetText1179() As String
        Return If(cyr(1179), cys(1179, 75613, 10))
    End Function
    Public Shared Function GetText1180() As String
        Return If(cyr(1180), cys(1180, 75623, 9))
    End Function
    Public Shared Function GetText1181() As String
        Return If(cyr(1181), cys(1181, 75632, 11))
    End Function
    Public Shared Function GetText1182() As String
        Return If(cyr(1182), cys(1182, 75643, 7))
    End Function
    Public Shared Function GetText1183() As String
        Return If(cyr(1183), cys(1183, 75650, 5))
    End Function
    Public Shared Function GetText1184() As String
        Return If(cyr(1184), cys(1184, 75655, 7))
    End Function
    Public Shared Function GetText1185() As String
        Return If(cyr(1185), cys(1185, 75662, 12))
    End Function
    Public Shared Function GetText1186() As String
        Return If(cyr(1186), cys(1186, 75674, 5))
    End Function
    Public Shared Function GetText1187() As String
        Return If(cyr(1187), cys(1187, 75679, 16))
    End Function
    Public Shared Function GetText1188() As String
        Return If(cyr(1188), cys(1188, 75695, 7))
    End Function
    Public Shared Function GetText1189() As String
        Return If(cyr(1189), cys(1189, 75702, 3))
    End Function
    Public Shared Function GetText1190() As String
        Return If(cyr(1190), cys(1190, 75705, 6))
    End Function
    Public Shared Function GetText1191() As String
        Return If(cyr(1191), cys(1191, 75711, 6))
    End Function
    Public Shared Function GetText1192() As String
        ' The start is 75717 = 75711 + 6, and entry 1193 begins at 75717 + 40 = 75757.
        Return If(cyr(1192), cys(1192, 75717, 40))
    End Function
    Public Shared Function GetText1193() As String
        Return If(cyr(1193), cys(1193, 75757, 6))
    End Function
    Public Shared Function GetText1194() As String
        Return If(cyr(1194), cys(1194, 75763, 13))
    End Function
    Public Shared Function GetText1195() As String
        ' The start is 75776 = 75763 + 13, and entry 1196 begins at 75776 + 32 = 75808.
        Return If(cyr(1195), cys(1195, 75776, 32))
    End Function
    Public Shared Function GetText1196() As String
        Return If(cyr(1196), cys(1196, 75808, 6))
    End Function
    Public Shared Function GetText1197() As String
        Return If(cyr(1197), cys(1197, 75814, 8))
    End Function
    Public Shared Function GetText1198() As String
        Return If(cyr(1198), cys(1198, 75822, 25))
    End Function
    Public Shared Function GetText1199() As String
        Return If(cyr(1199), cys(1199, 75847, 6))
    End Function
    Public Shared Function GetText1200() As String
        Return If(cyr(1200), cys(1200, 75853, 20))
    End Function
    Public Shared Function GetText1201() As String
        Return If(cyr(1201), cys(1201, 75873, 7))
    End Function
    Public Shared Function GetText1202() As String
        Return If(cyr(1202), cys(1202, 75880, 10))
    End Function
    Public Shared Function GetText1203() As String
        Return If(cyr(1203), cys(1203, 75890, 6))
    End Function
    Public Shared Function GetText1204() As String
        Return If(cyr(1204), cys(1204, 75896, 6))
    End Function
    Public Shared Function GetText1205() As String
        Return If(cyr(1205), cys(1205, 75902, 11))
    End Function
    Public Shared Function GetText1206() As String
        Return If(cyr(1206), cys(1206, 75913, 10))
    End Function
    Public Shared Function GetText1207() As String
        Return If(cyr(1207), cys(1207, 75923, 6))
    End Function
    Public Shared Function GetText1208() As String
        ' This is the second-longest range in the file. The start is 75929 = 75923 + 6, and 75929
        ' + 179 = 76108, which is exactly where entry 1209 begins.
        Return If(cyr(1208), cys(1208, 75929, 179))
    End Function
    Public Shared Function GetText1209() As String
        Return If(cyr(1209), cys(1209, 76108, 11))
    End Function
    Public Shared Function GetText1210() As String
        Return If(cyr(1210), cys(1210, 76119, 12))
    End Function
    Public Shared Function GetText1211() As String
        Return If(cyr(1211), cys(1211, 76131, 9))
    End Function
    Public Shared Function GetText1212() As String
        Return If(cyr(1212), cys(1212, 76140, 5))
    End Function
    Public Shared Function GetText1213() As String
        Return If(cyr(1213), cys(1213, 76145, 16))
    End Function
    Public Shared Function GetText1214() As String
        Return If(cyr(1214), cys(1214, 76161, 14))
    End Function
    Public Shared Function GetText1215() As String
        Return If(cyr(1215), cys(1215, 76175, 18))
    End Function
    Public Shared Function GetText1216() As String
        Return If(cyr(1216), cys(1216, 76193, 3))
    End Function
    Public Shared Function GetText1217() As String
        Return If(cyr(1217), cys(1217, 76196, 3))
    End Function
    Public Shared Function GetText1218() As String
        ' The start is 76199 = 76196 + 3, and entry 1219 begins at 76199 + 30 = 76229.
        Return If(cyr(1218), cys(1218, 76199, 30))
    End Function
    Public Shared Function GetText1219() As String
        Return If(cyr(1219), cys(1219, 76229, 4))
    End Function
    Public Shared Function GetText1220() As String
        Return If(cyr(1220), cys(1220, 76233, 6))
    End Function
    Public Shared Function GetText1221() As String
        Return If(cyr(1221), cys(1221, 76239, 10))
    End Function
    Public Shared Function GetText1222() As String
        Return If(cyr(1222), cys(1222, 76249, 3))
    End Function
    Public Shared Function GetText1223() As String
        Return If(cyr(1223), cys(1223, 76252, 7))
    End Function
    Public Shared Function GetText1224() As String
        ' The start is 76259 = 76252 + 7, and entry 1225 begins at 76259 + 31 = 76290.
        Return If(cyr(1224), cys(1224, 76259, 31))
    End Function
    Public Shared Function GetText1225() As String
        Return If(cyr(1225), cys(1225, 76290, 15))
    End Function
    Public Shared Function GetText1226() As String
        Return If(cyr(1226), cys(1226, 76305, 18))
    End Function
    Public Shared Function GetText1227() As String
        ' The start is 76323 = 76305 + 18, and entry 1228 begins at 76323 + 44 = 76367.
        Return If(cyr(1227), cys(1227, 76323, 44))
    End Function
    Public Shared Function GetText1228() As String
        Return If(cyr(1228), cys(1228, 76367, 11))
    End Function
    Public Shared Function GetText1229() As String
        Return If(cyr(1229), cys(1229, 76378, 8))
    End Function
    Public Shared Function GetText1230() As String
        Return If(cyr(1230), cys(1230, 76386, 2))
    End Function
    Public Shared Function GetText1231() As String
        Return If(cyr(1231), cys(1231, 76388, 5))
    End Function
    Public Shared Function GetText1232() As String
        Return If(cyr(1232), cys(1232, 76393, 15))
    End Function
    Public Shared Function GetText1233() As String
        Return If(cyr(1233), cys(1233, 76408, 12))
    End Function
    Public Shared Function GetText1234() As String
        Return If(cyr(1234), cys(1234, 76420, 18))
    End Function
    Public Shared Function GetText1235() As String
        Return If(cyr(1235), cys(1235, 76438, 10))
    End Function
    Public Shared Function GetText1236() As String
        Return If(cyr(1236), cys(1236, 76448, 10))
    End Function
    Public Shared Function GetText1237() As String
        Return If(cyr(1237), cys(1237, 76458, 9))
    End Function
    Public Shared Function GetText1238() As String
        Return If(cyr(1238), cys(1238, 76467, 11))
    End Function
    Public Shared Function GetText1239() As String
        Return If(cyr(1239), cys(1239, 76478, 8))
    End Function
    Public Shared Function GetText1240() As String
        Return If(cyr(1240), cys(1240, 76486, 9))
    End Function
    Public Shared Function GetText1241() As String
        Return If(cyr(1241), cys(1241, 76495, 3))
    End Function
    Public Shared Function GetText1242() As String
        Return If(cyr(1242), cys(1242, 76498, 9))
    End Function
    Public Shared Function GetText1243() As String
        Return If(cyr(1243), cys(1243, 76507, 3))
    End Function
    Public Shared Function GetText1244() As String
        Return If(cyr(1244), cys(1244, 76510, 16))
    End Function
    Public Shared Function GetText1245() As String
        Return If(cyr(1245), cys(1245, 76526, 18))
    End Function
    Public Shared Function GetText1246() As String
        Return If(cyr(1246), cys(1246, 76544, 17))
    End Function
    Public Shared Function GetText1247() As String
        Return If(cyr(1247), cys(1247, 76561, 19))
    End Function
    Public Shared Function GetText1248() As String
        Return If(cyr(1248), cys(1248, 76580, 8))
    End Function
    Public Shared Function GetText1249() As String
        Return If(cyr(1249), cys(1249, 76588, 20))
    End Function
    Public Shared Function GetText1250() As String
        Return If(cyr(1250), cys(1250, 76608, 13))
    End Function
    Public Shared Function GetText1251() As String
        Return If(cyr(1251), cys(1251, 76621, 24))
    End Function
    Public Shared Function GetText1252() As String
        ' The start is 76645 = 76621 + 24, and entry 1253 begins at 76645 + 59 = 76704.
        Return If(cyr(1252), cys(1252, 76645, 59))
    End Function
    Public Shared Function GetText1253() As String
        Return If(cyr(1253), cys(1253, 76704, 15))
    End Function
    Public Shared Function GetText1254() As String
        Return If(cyr(1254), cys(1254, 76719, 3))
    End Function
    Public Shared Function GetText1255() As String
        Return If(cyr(1255), cys(1255, 76722, 3))
    End Function
    Public Shared Function GetText1256() As String
        Return If(cyr(1256), cys(1256, 76725, 18))
    End Function
    Public Shared Function GetText1257() As String
        Return If(cyr(1257), cys(1257, 76743, 9))
    End Function
    Public Shared Function GetText1258() As String
        Return If(cyr(1258), cys(1258, 76752, 3))
    End Function
    Public Shared Function GetText1259() As String
        Return If(cyr(1259), cys(1259, 76755, 4))
    End Function
    Public Shared Function GetText1260() As String
        Return If(cyr(1260), cys(1260, 76759, 29))
    End Function
    Public Shared Function GetText1261() As String
        Return If(cyr(1261), cys(1261, 76788, 7))
    End Function
    Public Shared Function GetText1262() As String
        Return If(cyr(1262), cys(1262, 76795, 7))
    End Function
    Public Shared Function GetText1263() As String
        Return If(cyr(1263), cys(1263, 76802, 18))
    End Function
    Public Shared Function GetText1264() As String
        ' Length 198 is the longest range in the file. The start is 76820 = 76802 + 18, and 76820
        ' + 198 = 77018 is where entry 1265 begins.
        Return If(cyr(1264), cys(1264, 76820, 198))
    End Function
    Public Shared Function GetText1265() As String
        Return If(cyr(1265), cys(1265, 77018, 8))
    End Function
    Public Shared Function GetText1266() As String
        Return If(cyr(1266), cys(1266, 77026, 11))
    End Function
    Public Shared Function GetText1267() As String
        ' The start is 77037 = 77026 + 11, and entry 1268 begins at 77037 + 33 = 77070.
        Return If(cyr(1267), cys(1267, 77037, 33))
    End Function
    Public Shared Function GetText1268() As String
        Return If(cyr(1268), cys(1268, 77070, 19))
    End Function
    Public Shared Function GetText1269() As String
        Return If(cyr(1269), cys(1269, 77089, 9))
    End Function
    Public Shared Function GetText1270() As String
        Return If(cyr(1270), cys(1270, 77098, 12))
    End Function
    Public Shared Function GetText1271() As String
        Return If(cyr(1271), cys(1271, 77110, 11))
    End Function
    Public Shared Function GetText1272() As String
        Return If(cyr(1272), cys(1272, 77121, 11))
    End Function
    Public Shared Function GetText1273() As String
        Return If(cyr(1273), cys(1273, 77132, 5))
    End Function
    Public Shared Function GetText1274() As String
        Return If(cyr(1274), cys(1274, 77137, 5))
    End Function
    Public Shared Function GetText1275() As String
        Return If(cyr(1275), cys(1275, 77142, 23))
    End Function
    Public Shared Function GetText1276() As String
        Return If(cyr(1276), cys(1276, 77165, 11))
    End Function
    Public Shared Function GetText1277() As String
        Return If(cyr(1277), cys(1277, 77176, 13))
    End Function
    Public Shared Function GetText1278() As String
        Return If(cyr(1278), cys(1278, 77189, 12))
    End Function
    Public Shared Function GetText1279() As String
        Return If(cyr(1279), cys(1279, 77201, 8))
    End Function
    Public Shared Function GetText1280() As String
        ' This is the last entry and the highest index read here, which is why cyr needs 1281
        ' elements. Its start is 77209 = 77201 + 8, and its range ends before 77209 + 20 = 77229.
        ' The whole block therefore spans 77229 − 72966 = 4263 positions, and any entry added
        ' after this one should start at 77229.
        Return If(cyr(1280), cys(1280, 77209, 20))
    End Function

End Class
End Namespace
