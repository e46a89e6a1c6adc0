''' <summary>
''' Builds the tone tables the rest of the program shares. CTCIndex holds a label per list index,
''' CTCD0 and CTCD1 hold a low and high byte per index, and CTCVV maps the value CTCD1 * 256 + CTCD0
''' back to that index, with -1 for keys that have no entry. CTCSS_INIT lays out 2000 generated tone
''' steps followed by DCS labels, and CTCSS_INIT2 lays out a 50-entry tone list followed by the same
''' DCS labels. Each then refills the tone combo boxes from CTCIndex, so a list position equals the
''' table index. The other routines load fixed byte tables or fixed CTCVV keys, or write generated
''' assignment lines and key listings to text files. All of them work on the module's public arrays
''' and on counts kept in A_dim, so other code sees whatever layout the last routines to run left
''' there.
''' </summary>
Module SC_CTCSS
    ''' <summary>
    ''' Display label per list index: entry 0 is the off entry, then tone labels, then DCS labels
    ''' ending in N, then the same codes ending in I. Combo box items are added from index 0 upward,
    ''' so a list position is the same number as an index here.
    ''' </summary>
    Public CTCIndex(3000) As String
    ''' <summary>
    ''' Separate byte-pair table for indices 1 to 85, filled only by CTC_d0d2_0 in this module.
    ''' </summary>
    Public CTCD00(2000) As Byte, CTCD11(2000) As Byte
    ''' <summary>
    ''' Low byte (CTCD0) and high byte (CTCD1) for each list index. CTCD1 * 256 + CTCD0 is the key
    ''' under which CTCVV stores that index, and FF FF at index 0 combines to key 65535.
    ''' </summary>
    Public CTCD0(3000) As Byte, CTCD1(3000) As Byte
    ''' <summary>
    ''' Reverse lookup indexed by the 16-bit byte-pair value, sized 0 to 65535 so any Byte pair
    ''' fits. Once a routine has cleared it, -1 marks a key with no list index.
    ''' </summary>
    Public CTCVV(65535) As Integer
    Public DCSNS(85) As String
    Public DCSIS(85) As String

    ''' <summary>
    ''' DCS code strings at 1 to 105, written by DCS_init0 when CTCSS_INIT passes this array in.
    ''' </summary>
    Public DCSss(105) As String
    ''' <summary>
    ''' Tone labels at 1 to 50 from CTCindexload_data0; index 0 is never set here.
    ''' </summary>
    Public CTCss(50) As String
    ''' <summary>
    ''' Builds the 50-tone layout: labels 0 to 50, DCS labels from 51, a byte pair and a CTCVV key
    ''' for each entry after 0, and then refilled tone combo boxes. CTCVV is not cleared first, so
    ''' keys from an earlier routine stay unless this routine overwrites them. Index 0 gets no byte
    ''' pair here, so CTCD0(0) and CTCD1(0) keep whatever they held before.
    ''' </summary>
    Public Sub CTCSS_INIT2()
        Dim A As Integer, Ctcint As Integer, Dcsint As Integer

        ' Must run first because it sets A_dim.CTCSSnn to 50, and that count gives both the DCS
        ' start offset and the bound of the tone loop below.
        CTCSS_dataInit2()
        DCS_init2(CTCIndex, A_dim.CTCSSnn + 1)

        For CTCint = 1 To A_dim.CTCSSnn
            ' The label text is converted to a number and scaled by ten. "67.0" gives 670 and
            ' "254.1" gives 2541, and that integer becomes the tone's key.
            DCSint = CInt(CTCIndex(CTCint) * 10)

            ' Splits the key into bytes. 670 gives 670 Mod 256 = 158 and 670 \ 256 = 2, and 2541
            ' gives 237 and 9. CTCVVtoindex recombines the pair as 2 * 256 + 158, which returns
            ' 670.
            CTCD0(CTCint) = CByte(DCSint Mod 256)
            CTCD1(CTCint) = CByte(DCSint \ 256)
            ' Key 670 maps back to index 1. Tone keys here start at 670, so they stay clear of the
            ' DCS keys 1 to 210 written below.
            CTCVV(DCSint) = CTCint
        Next

        ' Uses A_dim.DCSnn, which DCS_init0 sets to 105 and DCS_init2 leaves alone, so this loop
        ' relies on DCS_init0 having run earlier. With 105 it covers 210 entries, indices 51 to
        ' 260, which are the same slots that DCS_init2 labelled.
        For A = 1 To A_dim.DCSnn * 2
            ' Each DCS entry gets the byte pair (A, 0), so its key is simply A. With DCSnn at 105,
            ' A stops at 210 and fits in a Byte.
            CTCD0(A_dim.CTCSSnn + A) = A
            CTCD1(A_dim.CTCSSnn + A) = 0
            ' Key A points to index 50 + A, so key 1 reaches index 51 (D023N) and key 106 reaches
            ' index 156 (D023I).
            CTCVV(A) = A_dim.CTCSSnn + A
        Next

        ' Each list is cleared and refilled from CTCIndex(0) upward, so a selected position can be
        ' used directly as the index into CTCD0, CTCD1 and CTCVV. The upper bound is A_dim.ToneN,
        ' and entries past it stay out of the lists.
        With AFCH
            .CTCDCS.Items.Clear()
            For DCSint = 0 To A_dim.ToneN
                .CTCDCS.Items.Add(CTCIndex(DCSint))
            Next
        End With

        ' The decode and encode lists get identical items, so one index means the same entry in
        ' both.
        With AFCHedit
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For A = 0 To A_dim.ToneN
                .CBdecode.Items.Add(CTCIndex(A))
                .CBencode.Items.Add(CTCIndex(A))
            Next
        End With

        With AFCHbatch
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For A = 0 To A_dim.ToneN
                .CBdecode.Items.Add(CTCIndex(A))
                .CBencode.Items.Add(CTCIndex(A))
            Next
        End With

        ' Only ComboBox15 and ComboBox16 are refilled here; CTCSS_INIT also refills ComboBox38 and
        ' ComboBox37.
        With AFoptional
            .ComboBox15.Items.Clear()
            .ComboBox16.Items.Clear()
            For A = 0 To A_dim.ToneN
                .ComboBox15.Items.Add(CTCIndex(A))
                .ComboBox16.Items.Add(CTCIndex(A))
            Next
        End With
    End Sub
    ''' <summary>
    ''' Labels for the 50-tone layout. Index 0 is CTCoff here, not the localized text
    ''' that CTCSS_INIT uses.
    ''' </summary>
    Public Sub CTCSS_dataInit2()
        CTCIndex(0) = CTCoff
        ' Whole-number tones are written as literal text with one decimal place, and the rest go
        ' through Format with "0.0", so every label has one decimal place.
        CTCIndex(1) = "67.0"
        CTCIndex(2) = Format(69.3, "0.0")
        CTCIndex(3) = Format(71.9, "0.0")
        CTCIndex(4) = Format(74.4, "0.0")
        CTCIndex(5) = "77.0"
        CTCIndex(6) = Format(79.7, "0.0")
        CTCIndex(7) = Format(82.5, "0.0")
        CTCIndex(8) = Format(85.4, "0.0")
        CTCIndex(9) = Format(88.5, "0.0")
        CTCIndex(10) = Format(91.5, "0.0")
        CTCIndex(11) = Format(94.8, "0.0")
        CTCIndex(12) = Format(97.4, "0.0")
        CTCIndex(13) = "100.0"
        CTCIndex(14) = Format(103.5, "0.0")
        CTCIndex(15) = Format(107.2, "0.0")
        CTCIndex(16) = Format(110.9, "0.0")
        CTCIndex(17) = Format(114.8, "0.0")
        CTCIndex(18) = Format(118.8, "0.0")
        CTCIndex(19) = "123.0"
        CTCIndex(20) = Format(127.3, "0.0")
        CTCIndex(21) = Format(131.8, "0.0")
        CTCIndex(22) = Format(136.5, "0.0")
        CTCIndex(23) = Format(141.3, "0.0")
        CTCIndex(24) = Format(146.2, "0.0")
        CTCIndex(25) = Format(151.4, "0.0")
        CTCIndex(26) = Format(156.7, "0.0")
        CTCIndex(27) = Format(159.8, "0.0")
        CTCIndex(28) = Format(162.2, "0.0")
        CTCIndex(29) = Format(165.5, "0.0")
        CTCIndex(30) = Format(167.9, "0.0")
        CTCIndex(31) = Format(171.3, "0.0")
        CTCIndex(32) = Format(173.8, "0.0")
        CTCIndex(33) = Format(177.3, "0.0")
        CTCIndex(34) = Format(179.9, "0.0")
        CTCIndex(35) = Format(183.5, "0.0")
        CTCIndex(36) = Format(186.2, "0.0")
        CTCIndex(37) = Format(189.9, "0.0")
        CTCIndex(38) = Format(192.8, "0.0")
        CTCIndex(39) = Format(196.6, "0.0")
        CTCIndex(40) = Format(199.5, "0.0")
        CTCIndex(41) = Format(203.5, "0.0")
        CTCIndex(42) = Format(206.5, "0.0")
        CTCIndex(43) = Format(210.7, "0.0")
        CTCIndex(44) = Format(218.1, "0.0")
        CTCIndex(45) = Format(225.7, "0.0")
        CTCIndex(46) = Format(229.1, "0.0")
        CTCIndex(47) = Format(233.6, "0.0")
        CTCIndex(48) = Format(241.8, "0.0")
        CTCIndex(49) = Format(250.3, "0.0")
        CTCIndex(50) = Format(254.1, "0.0")
        ' CTCSS_INIT2 reads this count for the DCS offset and the tone loop, so it has to equal
        ' the last index filled above.
        A_dim.CTCSSnn = 50
    End Sub

    ''' <summary>
    ''' Builds the wide layout: 2000 tone steps at indices 1 to 2000, DCS labels at 2001 to 2210, a
    ''' localized label at 0, and CTCVV rebuilt from scratch. Each index gets a byte pair whose
    ''' combined value is its CTCVV key, and the same labels then fill every tone combo box.
    ''' </summary>
    Public Sub CTCSS_INIT()
        Dim A As Integer
        Dim B As Single, L As Integer
        Dim D As Integer, E As Integer

        L = A_dim.DCSnn * 2 + 2000

        ' Clears every key except 65535 to -1; keys 65535 and 0 are then both set to index 0.
        For D = 0 To 65534
            CTCVV(D) = -1
        Next

        CTCVV(65535) = 0
        CTCVV(0) = 0

        For A = 1 To 2000
            ' E runs from 600 to 2599 and is the tone in tenths, so A = 71 gives E = 670, the
            ' entry for 67.0.
            E = A + 599
            ' E / 10 is a Double division. Rounding to one decimal and storing the result in a
            ' Single gives values such as 67 or 67.1.
            B = Math.Round(E / 10, 1)
            ' B itself becomes the format string here, and "0.0" is only an argument that it never
            ' references, so the text is B's plain conversion, such as "67" or "67.1". The next
            ' line adds ".0" to whole numbers, so A = 71 ends up as "67.0".
            CTCIndex(A) = String.Format(B, "0.0")
            If InStr(CTCIndex(A), ".") = 0 Then CTCIndex(A) &= ".0"

            ' This is the same split as in CTCSS_INIT2: E = 670 gives low byte 158 and high byte
            ' 2.
            CTCD0(A) = CByte(E Mod 256)
            CTCD1(A) = CByte(E \ 256)

            ' Key E points back to A. Tone keys fill 600 to 2599 and never reach the DCS keys 1 to
            ' 210.
            CTCVV(E) = A
        Next

        DCS_init0(DCSss, CTCIndex, 2000)

        ' DCS index 2000 + A gets the bytes (A, 0) and the key A, so key 1 is D023N at 2001 and
        ' key 106 is D023I at 2106.
        For A = 1 To A_dim.DCSnn * 2
            CTCD0(2000 + A) = A
            CTCD1(2000 + A) = 0
            CTCVV(A) = 2000 + A
        Next

        ' Index 0 is the off entry. Its label comes from the language table, and its bytes FF FF
        ' combine to 65535, the key already mapped to 0 above.
        CTCIndex(0) = G_LangLoad.LS(1431, G_LangLoad.LSp)
        CTCD0(0) = &HFF
        CTCD1(0) = &HFF

        ' Every list gets items 0 to L, so a list position equals a table index. If L is below
        ' 2210, the trailing DCS labels are left out of the lists.
        With AFCH
            .CTCDCS.Items.Clear()
            For A = 0 To L
                .CTCDCS.Items.Add(CTCIndex(A))
            Next
        End With

        With AFCHedit
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For A = 0 To L
                .CBdecode.Items.Add(CTCIndex(A))
                .CBencode.Items.Add(CTCIndex(A))
            Next
        End With

        With AFCHbatch
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For A = 0 To L
                .CBdecode.Items.Add(CTCIndex(A))
                .CBencode.Items.Add(CTCIndex(A))
            Next
        End With

        ' AFoptional has four tone lists here, ComboBox15, 16, 38 and 37, and all of them get the
        ' same items.
        With AFoptional
            .ComboBox15.Items.Clear()
            .ComboBox16.Items.Clear()
            .ComboBox38.Items.Clear()
            .ComboBox37.Items.Clear()

            For A = 0 To L
                .ComboBox15.Items.Add(CTCIndex(A))
                .ComboBox16.Items.Add(CTCIndex(A))
                .ComboBox38.Items.Add(CTCIndex(A))
                .ComboBox37.Items.Add(CTCIndex(A))
            Next
        End With
    End Sub
    ''' <summary>
    ''' Writes DCS labels into DD from offset P: "D" plus code plus "N" at P to P + 104, then the
    ''' "I" forms at P + 105 to P + 209, so DD must reach P + 209. Unlike DCS_init0, it keeps the
    ''' codes in a local array and leaves A_dim.DCSnn untouched. The array reference is passed
    ''' ByVal, so element writes still land in the caller's array.
    ''' </summary>
    Public Sub DCS_init2(ByVal DD() As String, ByVal P As Integer, Optional ByVal s As String = "")
        ' D is sized 0 to 105 and only 1 to 105 are filled; the loop reads D(A + 1), so slot 0 is
        ' never used.
        Dim A As Integer, D(105) As String
        ' The codes stay as text with their leading zeros, because they are pasted unchanged into
        ' labels such as "D023N".
        D(1) = "023"
        D(2) = "025"
        D(3) = "026"
        D(4) = "031"
        D(5) = "032"
        D(6) = "036"
        D(7) = "043"
        D(8) = "047"
        D(9) = "051"
        D(10) = "053"
        D(11) = "054"
        D(12) = "065"
        D(13) = "071"
        D(14) = "072"
        D(15) = "073"
        D(16) = "074"
        D(17) = "114"
        D(18) = "115"
        D(19) = "116"
        D(20) = "122"
        D(21) = "125"
        D(22) = "131"
        D(23) = "132"
        D(24) = "134"
        D(25) = "143"
        D(26) = "145"
        D(27) = "152"
        D(28) = "155"
        D(29) = "156"
        D(30) = "162"
        D(31) = "165"
        D(32) = "172"
        D(33) = "174"
        D(34) = "205"
        D(35) = "212"
        D(36) = "223"
        D(37) = "225"
        D(38) = "226"
        D(39) = "243"
        D(40) = "244"
        D(41) = "245"
        D(42) = "246"
        D(43) = "251"
        D(44) = "252"
        D(45) = "255"
        D(46) = "261"
        D(47) = "263"
        D(48) = "265"
        D(49) = "266"
        D(50) = "271"
        D(51) = "274"
        D(52) = "306"
        D(53) = "311"
        D(54) = "315"
        D(55) = "325"
        D(56) = "331"
        D(57) = "332"
        D(58) = "343"
        D(59) = "346"
        D(60) = "351"
        D(61) = "356"
        D(62) = "364"
        D(63) = "365"
        D(64) = "371"
        D(65) = "411"
        D(66) = "412"
        D(67) = "413"
        D(68) = "423"
        D(69) = "431"
        D(70) = "432"
        D(71) = "445"
        D(72) = "446"
        D(73) = "452"
        D(74) = "454"
        D(75) = "455"
        D(76) = "462"
        D(77) = "464"
        D(78) = "465"
        D(79) = "466"
        D(80) = "503"
        D(81) = "506"
        D(82) = "516"
        D(83) = "523"
        D(84) = "526"
        D(85) = "532"
        D(86) = "546"
        D(87) = "565"
        D(88) = "606"
        D(89) = "612"
        D(90) = "624"
        D(91) = "627"
        D(92) = "631"
        D(93) = "632"
        D(94) = "645"
        D(95) = "654"
        D(96) = "662"
        D(97) = "664"
        D(98) = "703"
        D(99) = "712"
        D(100) = "723"
        D(101) = "731"
        D(102) = "732"
        D(103) = "734"
        D(104) = "743"
        D(105) = "754"

        ' A runs from 0 to 104, so writing starts at P itself rather than P + 1 as in DCS_init0.
        ' With P = 51, A = 0 writes D023N at 51 and D023I at 156.
        For A = 0 To 104
            DD(P + A) = "D" & D(A + 1) & "N"
            DD(P + A + 105) = "D" & D(A + 1) & "I"
        Next
    End Sub
    ''' <summary>
    ''' Fills CTCss 1 to 50 with one-decimal tone labels and sets A_dim.CTCSSnn to 50. It changes
    ''' neither CTCIndex nor the byte tables.
    ''' </summary>
    Public Sub CTCindexload_data0()
        CTCss(1) = Format(67, "0.0")
        CTCss(2) = Format(69.3, "0.0")
        CTCss(3) = Format(71.9, "0.0")
        CTCss(4) = Format(74.4, "0.0")
        CTCss(5) = Format(77, "0.0")
        CTCss(6) = Format(79.7, "0.0")
        CTCss(7) = Format(82.5, "0.0")
        CTCss(8) = Format(85.4, "0.0")
        CTCss(9) = Format(88.5, "0.0")
        CTCss(10) = Format(91.5, "0.0")
        CTCss(11) = Format(94.8, "0.0")
        CTCss(12) = Format(97.4, "0.0")
        CTCss(13) = Format(100, "0.0")
        CTCss(14) = Format(103.5, "0.0")
        CTCss(15) = Format(107.2, "0.0")
        CTCss(16) = Format(110.9, "0.0")
        CTCss(17) = Format(114.8, "0.0")
        CTCss(18) = Format(118.8, "0.0")
        CTCss(19) = Format(123, "0.0")
        CTCss(20) = Format(127.3, "0.0")
        CTCss(21) = Format(131.8, "0.0")
        CTCss(22) = Format(136.5, "0.0")
        CTCss(23) = Format(141.3, "0.0")
        CTCss(24) = Format(146.2, "0.0")
        CTCss(25) = Format(151.4, "0.0")
        CTCss(26) = Format(156.7, "0.0")
        CTCss(27) = Format(159.8, "0.0")
        CTCss(28) = Format(162.2, "0.0")
        CTCss(29) = Format(165.5, "0.0")
        CTCss(30) = Format(167.9, "0.0")
        CTCss(31) = Format(171.3, "0.0")
        CTCss(32) = Format(173.8, "0.0")
        CTCss(33) = Format(177.3, "0.0")
        CTCss(34) = Format(179.9, "0.0")
        CTCss(35) = Format(183.5, "0.0")
        CTCss(36) = Format(186.2, "0.0")
        CTCss(37) = Format(189.9, "0.0")
        CTCss(38) = Format(192.8, "0.0")
        CTCss(39) = Format(196.6, "0.0")
        CTCss(40) = Format(199.5, "0.0")
        CTCss(41) = Format(203.5, "0.0")
        CTCss(42) = Format(206.5, "0.0")
        CTCss(43) = Format(210.7, "0.0")
        CTCss(44) = Format(218.1, "0.0")
        CTCss(45) = Format(225.7, "0.0")
        CTCss(46) = Format(229.1, "0.0")
        CTCss(47) = Format(233.6, "0.0")
        CTCss(48) = Format(241.8, "0.0")
        CTCss(49) = Format(250.3, "0.0")
        CTCss(50) = Format(254.1, "0.0")
        ' Both this routine and CTCSS_dataInit2 set this count to 50, so running either one gives
        ' CTCSS_INIT2 the same bound.
        A_dim.CTCSSnn = 50
    End Sub
    ''' <summary>
    ''' Writes the 105 code strings into D at 1 to 105 and sets A_dim.DCSnn to 105. It builds labels
    ''' in DD at P + 1 to P + 105 (N) and P + 106 to P + 210 (I), so D needs room for index 105 and
    ''' DD for P + 210. CTCSS_INIT passes DCSss and CTCIndex with P = 2000.
    ''' </summary>
    Public Sub DCS_init0(ByVal D() As String, ByVal DD() As String, ByVal P As Integer, Optional ByVal s As String = "")
        Dim A As Integer

        ' These strings go into the caller's array D, so DCSss still holds them after the call.
        D(1) = "023"
        D(2) = "025"
        D(3) = "026"
        D(4) = "031"
        D(5) = "032"
        D(6) = "036"
        D(7) = "043"
        D(8) = "047"
        D(9) = "051"
        D(10) = "053"
        D(11) = "054"
        D(12) = "065"
        D(13) = "071"
        D(14) = "072"
        D(15) = "073"
        D(16) = "074"
        D(17) = "114"
        D(18) = "115"
        D(19) = "116"
        D(20) = "122"
        D(21) = "125"
        D(22) = "131"
        D(23) = "132"
        D(24) = "134"
        D(25) = "143"
        D(26) = "145"
        D(27) = "152"
        D(28) = "155"
        D(29) = "156"
        D(30) = "162"
        D(31) = "165"
        D(32) = "172"
        D(33) = "174"
        D(34) = "205"
        D(35) = "212"
        D(36) = "223"
        D(37) = "225"
        D(38) = "226"
        D(39) = "243"
        D(40) = "244"
        D(41) = "245"
        D(42) = "246"
        D(43) = "251"
        D(44) = "252"
        D(45) = "255"
        D(46) = "261"
        D(47) = "263"
        D(48) = "265"
        D(49) = "266"
        D(50) = "271"
        D(51) = "274"
        D(52) = "306"
        D(53) = "311"
        D(54) = "315"
        D(55) = "325"
        D(56) = "331"
        D(57) = "332"
        D(58) = "343"
        D(59) = "346"
        D(60) = "351"
        D(61) = "356"
        D(62) = "364"
        D(63) = "365"
        D(64) = "371"
        D(65) = "411"
        D(66) = "412"
        D(67) = "413"
        D(68) = "423"
        D(69) = "431"
        D(70) = "432"
        D(71) = "445"
        D(72) = "446"
        D(73) = "452"
        D(74) = "454"
        D(75) = "455"
        D(76) = "462"
        D(77) = "464"
        D(78) = "465"
        D(79) = "466"
        D(80) = "503"
        D(81) = "506"
        D(82) = "516"
        D(83) = "523"
        D(84) = "526"
        D(85) = "532"
        D(86) = "546"
        D(87) = "565"
        D(88) = "606"
        D(89) = "612"
        D(90) = "624"
        D(91) = "627"
        D(92) = "631"
        D(93) = "632"
        D(94) = "645"
        D(95) = "654"
        D(96) = "662"
        D(97) = "664"
        D(98) = "703"
        D(99) = "712"
        D(100) = "723"
        D(101) = "731"
        D(102) = "732"
        D(103) = "734"
        D(104) = "743"
        D(105) = "754"
        A_dim.DCSnn = 105
        For A = 1 To A_dim.DCSnn
            DD(P + A) = "D" & D(A) & "N"
            ' With P = 2000, A = 1 gives D023N at 2001 and D023I at 2106.
            DD(P + A + A_dim.DCSnn) = "D" & D(A) & "I"
        Next

    End Sub
    ''' <summary>
    ''' Runs CTCindexload_data0 and nothing else.
    ''' </summary>
    Public Sub CTCIndexLoad()
        CTCindexload_data0()
    End Sub
    ''' <summary>
    ''' Loads fixed byte pairs into CTCD00 and CTCD11 at indices 1 to 85. Index 0 and the rest of
    ''' both arrays keep what they held, and CTCD0, CTCD1 and CTCVV are not touched.
    ''' </summary>
    Public Sub CTC_d0d2_0()
        CTCD00(1) = &H23
        CTCD11(1) = &H80
        CTCD00(2) = &H25
        CTCD11(2) = &H80
        CTCD00(3) = &H26
        CTCD11(3) = &H80
        CTCD00(4) = &H31
        CTCD11(4) = &H80
        CTCD00(5) = &H32
        CTCD11(5) = &H80
        CTCD00(6) = &H43
        CTCD11(6) = &H80
        CTCD00(7) = &H47
        CTCD11(7) = &H80
        CTCD00(8) = &H51
        CTCD11(8) = &H80
        CTCD00(9) = &H54
        CTCD11(9) = &H80
        CTCD00(10) = &H65
        CTCD11(10) = &H80
        CTCD00(11) = &H71
        CTCD11(11) = &H80
        CTCD00(12) = &H72
        CTCD11(12) = &H80
        CTCD00(13) = &H73
        CTCD11(13) = &H80
        CTCD00(14) = &H74
        CTCD11(14) = &H80
        CTCD00(15) = &H14
        CTCD11(15) = &H81
        CTCD00(16) = &H15
        CTCD11(16) = &H81
        CTCD00(17) = &H16
        CTCD11(17) = &H81
        CTCD00(18) = &H25
        CTCD11(18) = &H81
        CTCD00(19) = &H31
        CTCD11(19) = &H81
        CTCD00(20) = &H32
        CTCD11(20) = &H81
        CTCD00(21) = &H34
        CTCD11(21) = &H81
        CTCD00(22) = &H43
        CTCD11(22) = &H81
        CTCD00(23) = &H52
        CTCD11(23) = &H81
        CTCD00(24) = &H55
        CTCD11(24) = &H81
        CTCD00(25) = &H56
        CTCD11(25) = &H81
        CTCD00(26) = &H62
        CTCD11(26) = &H81
        CTCD00(27) = &H65
        CTCD11(27) = &H81
        CTCD00(28) = &H72
        CTCD11(28) = &H81
        CTCD00(29) = &H74
        CTCD11(29) = &H81
        CTCD00(30) = &H5
        CTCD11(30) = &H82
        CTCD00(31) = &H23
        CTCD11(31) = &H82
        CTCD00(32) = &H26
        CTCD11(32) = &H82
        CTCD00(33) = &H43
        CTCD11(33) = &H82
        CTCD00(34) = &H44
        CTCD11(34) = &H82
        CTCD00(35) = &H45
        CTCD11(35) = &H82
        CTCD00(36) = &H51
        CTCD11(36) = &H82
        CTCD00(37) = &H61
        CTCD11(37) = &H82
        CTCD00(38) = &H63
        CTCD11(38) = &H82
        CTCD00(39) = &H65
        CTCD11(39) = &H82
        CTCD00(40) = &H71
        CTCD11(40) = &H82
        CTCD00(41) = &H6
        CTCD11(41) = &H83
        CTCD00(42) = &H11
        CTCD11(42) = &H83
        CTCD00(43) = &H15
        CTCD11(43) = &H83
        CTCD00(44) = &H31
        CTCD11(44) = &H83
        CTCD00(45) = &H43
        CTCD11(45) = &H83
        CTCD00(46) = &H46
        CTCD11(46) = &H83
        CTCD00(47) = &H51
        CTCD11(47) = &H83
        CTCD00(48) = &H64
        CTCD11(48) = &H83
        CTCD00(49) = &H65
        CTCD11(49) = &H83
        CTCD00(50) = &H71
        CTCD11(50) = &H83
        CTCD00(51) = &H11
        CTCD11(51) = &H84
        CTCD00(52) = &H12
        CTCD11(52) = &H84
        CTCD00(53) = &H13
        CTCD11(53) = &H84
        CTCD00(54) = &H23
        CTCD11(54) = &H84
        CTCD00(55) = &H31
        CTCD11(55) = &H84
        CTCD00(56) = &H32
        CTCD11(56) = &H84
        CTCD00(57) = &H45
        CTCD11(57) = &H84
        CTCD00(58) = &H64
        CTCD11(58) = &H84
        CTCD00(59) = &H65
        CTCD11(59) = &H84
        CTCD00(60) = &H66
        CTCD11(60) = &H84
        CTCD00(61) = &H3
        CTCD11(61) = &H85
        CTCD00(62) = &H6
        CTCD11(62) = &H85
        CTCD00(63) = &H16
        CTCD11(63) = &H85
        CTCD00(64) = &H25
        CTCD11(64) = &H85
        CTCD00(65) = &H32
        CTCD11(65) = &H85
        CTCD00(66) = &H46
        CTCD11(66) = &H85
        CTCD00(67) = &H65
        CTCD11(67) = &H85
        CTCD00(68) = &H6
        CTCD11(68) = &H86
        CTCD00(69) = &H12
        CTCD11(69) = &H86
        CTCD00(70) = &H24
        CTCD11(70) = &H86
        CTCD00(71) = &H27
        CTCD11(71) = &H86
        CTCD00(72) = &H31
        CTCD11(72) = &H86
        CTCD00(73) = &H32
        CTCD11(73) = &H86
        CTCD00(74) = &H45
        CTCD11(74) = &H86
        CTCD00(75) = &H54
        CTCD11(75) = &H86
        CTCD00(76) = &H62
        CTCD11(76) = &H86
        CTCD00(77) = &H64
        CTCD11(77) = &H86
        CTCD00(78) = &H3
        CTCD11(78) = &H87
        CTCD00(79) = &H12
        CTCD11(79) = &H87
        CTCD00(80) = &H23
        CTCD11(80) = &H87
        CTCD00(81) = &H31
        CTCD11(81) = &H87
        CTCD00(82) = &H32
        CTCD11(82) = &H87
        CTCD00(83) = &H34
        CTCD11(83) = &H87
        CTCD00(84) = &H43
        CTCD11(84) = &H87
        CTCD00(85) = &H54
        CTCD11(85) = &H87

    End Sub
    ''' <summary>
    ''' Loads fixed byte pairs into CTCD0 and CTCD1 at indices 1 to 212, leaving index 0 and
    ''' everything above 212 unchanged. CTCVV is not rebuilt here; CTCVVtoindex can derive it from
    ''' these pairs afterwards.
    ''' </summary>
    Public Sub CTC_D0D1_2()
        CTCD0(1) = &H70
        CTCD1(1) = &H6
        CTCD0(2) = &H93
        CTCD1(2) = &H6
        CTCD0(3) = &H19
        CTCD1(3) = 7
        CTCD0(4) = &H44
        CTCD1(4) = 7
        CTCD0(5) = &H70
        CTCD1(5) = 7
        CTCD0(6) = &H97
        CTCD1(6) = 7
        CTCD0(7) = &H25
        CTCD1(7) = 8
        CTCD0(8) = &H54
        CTCD1(8) = 8
        CTCD0(9) = &H85
        CTCD1(9) = 8
        CTCD0(10) = &H15
        CTCD1(10) = 9
        CTCD0(11) = &H48
        CTCD1(11) = 9
        CTCD0(12) = &H74
        CTCD1(12) = 9
        CTCD0(13) = 0
        CTCD1(13) = &H10
        CTCD0(14) = &H35
        CTCD1(14) = &H10
        CTCD0(15) = &H72
        CTCD1(15) = &H10
        CTCD0(16) = 9
        CTCD1(16) = &H11
        CTCD0(17) = &H48
        CTCD1(17) = &H11
        CTCD0(18) = &H88
        CTCD1(18) = &H11
        CTCD0(19) = &H30
        CTCD1(19) = &H12
        CTCD0(20) = &H73
        CTCD1(20) = &H12
        CTCD0(21) = &H18
        CTCD1(21) = &H13
        CTCD0(22) = &H65
        CTCD1(22) = &H13
        CTCD0(23) = &H13
        CTCD1(23) = &H14
        CTCD0(24) = &H62
        CTCD1(24) = &H14
        CTCD0(25) = &H14
        CTCD1(25) = &H15
        CTCD0(26) = &H67
        CTCD1(26) = &H15
        CTCD0(27) = &H22
        CTCD1(27) = &H16
        CTCD0(28) = &H79
        CTCD1(28) = &H16
        CTCD0(29) = &H38
        CTCD1(29) = &H17
        CTCD0(30) = &H99
        CTCD1(30) = &H17
        CTCD0(31) = &H62
        CTCD1(31) = &H18
        CTCD0(32) = &H28
        CTCD1(32) = &H19
        CTCD0(33) = &H35
        CTCD1(33) = &H20
        CTCD0(34) = &H65
        CTCD1(34) = &H20
        CTCD0(35) = 7
        CTCD1(35) = &H21
        CTCD0(36) = &H81
        CTCD1(36) = &H21
        CTCD0(37) = &H57
        CTCD1(37) = &H22
        CTCD0(38) = &H91
        CTCD1(38) = &H22
        CTCD0(39) = &H36
        CTCD1(39) = &H23
        CTCD0(40) = &H18
        CTCD1(40) = &H24
        CTCD0(41) = 3
        CTCD1(41) = &H25
        CTCD0(42) = &H41
        CTCD1(42) = &H25
        CTCD0(43) = &H23
        CTCD1(43) = &H80
        CTCD0(44) = &H25
        CTCD1(44) = &H80
        CTCD0(45) = &H26
        CTCD1(45) = &H80
        CTCD0(46) = &H31
        CTCD1(46) = &H80
        CTCD0(47) = &H32
        CTCD1(47) = &H80
        CTCD0(48) = &H43
        CTCD1(48) = &H80
        CTCD0(49) = &H47
        CTCD1(49) = &H80
        CTCD0(50) = &H51
        CTCD1(50) = &H80
        CTCD0(51) = &H54
        CTCD1(51) = &H80
        CTCD0(52) = &H65
        CTCD1(52) = &H80
        CTCD0(53) = &H71
        CTCD1(53) = &H80
        CTCD0(54) = &H72
        CTCD1(54) = &H80
        CTCD0(55) = &H73
        CTCD1(55) = &H80
        CTCD0(56) = &H74
        CTCD1(56) = &H80
        CTCD0(57) = &H14
        CTCD1(57) = &H81
        CTCD0(58) = &H15
        CTCD1(58) = &H81
        CTCD0(59) = &H16
        CTCD1(59) = &H81
        CTCD0(60) = &H25
        CTCD1(60) = &H81
        CTCD0(61) = &H31
        CTCD1(61) = &H81
        CTCD0(62) = &H32
        CTCD1(62) = &H81
        CTCD0(63) = &H34
        CTCD1(63) = &H81
        CTCD0(64) = &H43
        CTCD1(64) = &H81
        CTCD0(65) = &H52
        CTCD1(65) = &H81
        CTCD0(66) = &H55
        CTCD1(66) = &H81
        CTCD0(67) = &H56
        CTCD1(67) = &H81
        CTCD0(68) = &H62
        CTCD1(68) = &H81
        CTCD0(69) = &H65
        CTCD1(69) = &H81
        CTCD0(70) = &H72
        CTCD1(70) = &H81
        CTCD0(71) = &H74
        CTCD1(71) = &H81
        CTCD0(72) = &H5
        CTCD1(72) = &H82
        CTCD0(73) = &H23
        CTCD1(73) = &H82
        CTCD0(74) = &H26
        CTCD1(74) = &H82
        CTCD0(75) = &H43
        CTCD1(75) = &H82
        CTCD0(76) = &H44
        CTCD1(76) = &H82
        CTCD0(77) = &H45
        CTCD1(77) = &H82
        CTCD0(78) = &H51
        CTCD1(78) = &H82
        CTCD0(79) = &H61
        CTCD1(79) = &H82
        CTCD0(80) = &H63
        CTCD1(80) = &H82
        CTCD0(81) = &H65
        CTCD1(81) = &H82
        CTCD0(82) = &H71
        CTCD1(82) = &H82
        CTCD0(83) = &H6
        CTCD1(83) = &H83
        CTCD0(84) = &H11
        CTCD1(84) = &H83
        CTCD0(85) = &H15
        CTCD1(85) = &H83
        CTCD0(86) = &H31
        CTCD1(86) = &H83
        CTCD0(87) = &H43
        CTCD1(87) = &H83
        CTCD0(88) = &H46
        CTCD1(88) = &H83
        CTCD0(89) = &H51
        CTCD1(89) = &H83
        CTCD0(90) = &H64
        CTCD1(90) = &H83
        CTCD0(91) = &H65
        CTCD1(91) = &H83
        CTCD0(92) = &H71
        CTCD1(92) = &H83
        CTCD0(93) = &H11
        CTCD1(93) = &H84
        CTCD0(94) = &H12
        CTCD1(94) = &H84
        CTCD0(95) = &H13
        CTCD1(95) = &H84
        CTCD0(96) = &H23
        CTCD1(96) = &H84
        CTCD0(97) = &H31
        CTCD1(97) = &H84
        CTCD0(98) = &H32
        CTCD1(98) = &H84
        CTCD0(99) = &H45
        CTCD1(99) = &H84
        CTCD0(100) = &H64
        CTCD1(100) = &H84
        CTCD0(101) = &H65
        CTCD1(101) = &H84
        CTCD0(102) = &H66
        CTCD1(102) = &H84
        CTCD0(103) = &H3
        CTCD1(103) = &H85
        CTCD0(104) = &H6
        CTCD1(104) = &H85
        CTCD0(105) = &H16
        CTCD1(105) = &H85
        CTCD0(106) = &H25
        CTCD1(106) = &H85
        CTCD0(107) = &H32
        CTCD1(107) = &H85
        CTCD0(108) = &H46
        CTCD1(108) = &H85
        CTCD0(109) = &H65
        CTCD1(109) = &H85
        CTCD0(110) = &H6
        CTCD1(110) = &H86
        CTCD0(111) = &H12
        CTCD1(111) = &H86
        CTCD0(112) = &H24
        CTCD1(112) = &H86
        CTCD0(113) = &H27
        CTCD1(113) = &H86
        CTCD0(114) = &H31
        CTCD1(114) = &H86
        CTCD0(115) = &H32
        CTCD1(115) = &H86
        CTCD0(116) = &H45
        CTCD1(116) = &H86
        CTCD0(117) = &H54
        CTCD1(117) = &H86
        CTCD0(118) = &H62
        CTCD1(118) = &H86
        CTCD0(119) = &H64
        CTCD1(119) = &H86
        CTCD0(120) = &H3
        CTCD1(120) = &H87
        CTCD0(121) = &H12
        CTCD1(121) = &H87
        CTCD0(122) = &H23
        CTCD1(122) = &H87
        CTCD0(123) = &H31
        CTCD1(123) = &H87
        CTCD0(124) = &H32
        CTCD1(124) = &H87
        CTCD0(125) = &H34
        CTCD1(125) = &H87
        CTCD0(126) = &H43
        CTCD1(126) = &H87
        CTCD0(127) = &H54
        CTCD1(127) = &H87
        CTCD0(128) = &H23
        CTCD1(128) = &HC0
        CTCD0(129) = &H25
        CTCD1(129) = &HC0
        CTCD0(130) = &H26
        CTCD1(130) = &HC0
        CTCD0(131) = &H31
        CTCD1(131) = &HC0
        CTCD0(132) = &H32
        CTCD1(132) = &HC0
        CTCD0(133) = &H43
        CTCD1(133) = &HC0
        CTCD0(134) = &H47
        CTCD1(134) = &HC0
        CTCD0(135) = &H51
        CTCD1(135) = &HC0
        CTCD0(136) = &H54
        CTCD1(136) = &HC0
        CTCD0(137) = &H65
        CTCD1(137) = &HC0
        CTCD0(138) = &H71
        CTCD1(138) = &HC0
        CTCD0(139) = &H72
        CTCD1(139) = &HC0
        CTCD0(140) = &H73
        CTCD1(140) = &HC0
        CTCD0(141) = &H74
        CTCD1(141) = &HC0
        CTCD0(142) = &H14
        CTCD1(142) = &HC1
        CTCD0(143) = &H15
        CTCD1(143) = &HC1
        CTCD0(144) = &H16
        CTCD1(144) = &HC1
        CTCD0(145) = &H25
        CTCD1(145) = &HC1
        CTCD0(146) = &H31
        CTCD1(146) = &HC1
        CTCD0(147) = &H32
        CTCD1(147) = &HC1
        CTCD0(148) = &H34
        CTCD1(148) = &HC1
        CTCD0(149) = &H43
        CTCD1(149) = &HC1
        CTCD0(150) = &H52
        CTCD1(150) = &HC1
        CTCD0(151) = &H55
        CTCD1(151) = &HC1
        CTCD0(152) = &H56
        CTCD1(152) = &HC1
        CTCD0(153) = &H62
        CTCD1(153) = &HC1
        CTCD0(154) = &H65
        CTCD1(154) = &HC1
        CTCD0(155) = &H72
        CTCD1(155) = &HC1
        CTCD0(156) = &H74
        CTCD1(156) = &HC1
        CTCD0(157) = &H5
        CTCD1(157) = &HC2
        CTCD0(158) = &H23
        CTCD1(158) = &HC2
        CTCD0(159) = &H26
        CTCD1(159) = &HC2
        CTCD0(160) = &H43
        CTCD1(160) = &HC2
        CTCD0(161) = &H44
        CTCD1(161) = &HC2
        CTCD0(162) = &H45
        CTCD1(162) = &HC2
        CTCD0(163) = &H51
        CTCD1(163) = &HC2
        CTCD0(164) = &H61
        CTCD1(164) = &HC2
        CTCD0(165) = &H63
        CTCD1(165) = &HC2
        CTCD0(166) = &H65
        CTCD1(166) = &HC2
        CTCD0(167) = &H71
        CTCD1(167) = &HC2
        CTCD0(168) = &H6
        CTCD1(168) = &HC3
        CTCD0(169) = &H11
        CTCD1(169) = &HC3
        CTCD0(170) = &H15
        CTCD1(170) = &HC3
        CTCD0(171) = &H31
        CTCD1(171) = &HC3
        CTCD0(172) = &H43
        CTCD1(172) = &HC3
        CTCD0(173) = &H46
        CTCD1(173) = &HC3
        CTCD0(174) = &H51
        CTCD1(174) = &HC3
        CTCD0(175) = &H64
        CTCD1(175) = &HC3
        CTCD0(176) = &H65
        CTCD1(176) = &HC3
        CTCD0(177) = &H71
        CTCD1(177) = &HC3
        CTCD0(178) = &H11
        CTCD1(178) = &HC4
        CTCD0(179) = &H12
        CTCD1(179) = &HC4
        CTCD0(180) = &H13
        CTCD1(180) = &HC4
        CTCD0(181) = &H23
        CTCD1(181) = &HC4
        CTCD0(182) = &H31
        CTCD1(182) = &HC4
        CTCD0(183) = &H32
        CTCD1(183) = &HC4
        CTCD0(184) = &H45
        CTCD1(184) = &HC4
        CTCD0(185) = &H64
        CTCD1(185) = &HC4
        CTCD0(186) = &H65
        CTCD1(186) = &HC4
        CTCD0(187) = &H66
        CTCD1(187) = &HC4
        CTCD0(188) = &H3
        CTCD1(188) = &HC5
        CTCD0(189) = &H6
        CTCD1(189) = &HC5
        CTCD0(190) = &H16
        CTCD1(190) = &HC5
        CTCD0(191) = &H25
        CTCD1(191) = &HC5
        CTCD0(192) = &H32
        CTCD1(192) = &HC5
        CTCD0(193) = &H46
        CTCD1(193) = &HC5
        CTCD0(194) = &H65
        CTCD1(194) = &HC5
        CTCD0(195) = &H6
        CTCD1(195) = &HC6
        CTCD0(196) = &H12
        CTCD1(196) = &HC6
        CTCD0(197) = &H24
        CTCD1(197) = &HC6
        CTCD0(198) = &H27
        CTCD1(198) = &HC6
        CTCD0(199) = &H31
        CTCD1(199) = &HC6
        CTCD0(200) = &H32
        CTCD1(200) = &HC6
        CTCD0(201) = &H45
        CTCD1(201) = &HC6
        CTCD0(202) = &H54
        CTCD1(202) = &HC6
        CTCD0(203) = &H62
        CTCD1(203) = &HC6
        CTCD0(204) = &H64
        CTCD1(204) = &HC6
        CTCD0(205) = &H3
        CTCD1(205) = &HC7
        CTCD0(206) = &H12
        CTCD1(206) = &HC7
        CTCD0(207) = &H23
        CTCD1(207) = &HC7
        CTCD0(208) = &H31
        CTCD1(208) = &HC7
        CTCD0(209) = &H32
        CTCD1(209) = &HC7
        CTCD0(210) = &H34
        CTCD1(210) = &HC7
        CTCD0(211) = &H43
        CTCD1(211) = &HC7
        CTCD0(212) = &H54
        CTCD1(212) = &HC7

    End Sub
    ''' <summary>
    ''' Loads fixed byte pairs into CTCD0 and CTCD1 at indices 0 to 258, with FF FF at index 0 so
    ''' that it combines to key 65535. Indices above 258 keep what they held. No CTCIndex labels are
    ''' set here, so a pair only matches a label that another routine placed at the same index.
    ''' </summary>
    Public Sub CTC_D0D1()
        CTCD0(0) = &HFF
        CTCD1(0) = &HFF

        CTCD0(1) = &H70
        CTCD1(1) = &H6
        CTCD0(2) = &H93
        CTCD1(2) = &H6
        CTCD0(3) = &H19
        CTCD1(3) = 7
        CTCD0(4) = &H44
        CTCD1(4) = 7
        CTCD0(5) = &H70
        CTCD1(5) = 7
        CTCD0(6) = &H97
        CTCD1(6) = 7
        CTCD0(7) = &H25
        CTCD1(7) = 8
        CTCD0(8) = &H54
        CTCD1(8) = 8
        CTCD0(9) = &H85
        CTCD1(9) = 8
        CTCD0(10) = &H15
        CTCD1(10) = 9
        CTCD0(11) = &H48
        CTCD1(11) = 9
        CTCD0(12) = &H74
        CTCD1(12) = 9
        CTCD0(13) = 0
        CTCD1(13) = &H10
        CTCD0(14) = &H35
        CTCD1(14) = &H10
        CTCD0(15) = &H72
        CTCD1(15) = &H10
        CTCD0(16) = 9
        CTCD1(16) = &H11
        CTCD0(17) = &H48
        CTCD1(17) = &H11
        CTCD0(18) = &H88
        CTCD1(18) = &H11
        CTCD0(19) = &H30
        CTCD1(19) = &H12
        CTCD0(20) = &H73
        CTCD1(20) = &H12
        CTCD0(21) = &H18
        CTCD1(21) = &H13
        CTCD0(22) = &H65
        CTCD1(22) = &H13
        CTCD0(23) = &H13
        CTCD1(23) = &H14
        CTCD0(24) = &H62
        CTCD1(24) = &H14
        CTCD0(25) = &H14
        CTCD1(25) = &H15
        CTCD0(26) = &H67
        CTCD1(26) = &H15
        CTCD0(27) = &H98
        CTCD1(27) = &H15
        CTCD0(28) = &H22
        CTCD1(28) = &H16
        CTCD0(29) = &H55
        CTCD1(29) = &H16
        CTCD0(30) = &H79
        CTCD1(30) = &H16
        CTCD0(31) = &H13
        CTCD1(31) = &H17
        CTCD0(32) = &H38
        CTCD1(32) = &H17
        CTCD0(33) = &H73
        CTCD1(33) = &H17
        CTCD0(34) = &H99
        CTCD1(34) = &H17
        CTCD0(35) = &H35
        CTCD1(35) = &H18
        CTCD0(36) = &H62
        CTCD1(36) = &H18
        CTCD0(37) = &H99
        CTCD1(37) = &H18
        CTCD0(38) = &H28
        CTCD1(38) = &H19
        CTCD0(39) = &H66
        CTCD1(39) = &H19
        CTCD0(40) = &H95
        CTCD1(40) = &H19
        CTCD0(41) = &H35
        CTCD1(41) = &H20
        CTCD0(42) = &H65
        CTCD1(42) = &H20
        CTCD0(43) = 7
        CTCD1(43) = &H21
        CTCD0(44) = &H81
        CTCD1(44) = &H21
        CTCD0(45) = &H57
        CTCD1(45) = &H22
        CTCD0(46) = &H91
        CTCD1(46) = &H22
        CTCD0(47) = &H36
        CTCD1(47) = &H23
        CTCD0(48) = &H18
        CTCD1(48) = &H24
        CTCD0(49) = 3
        CTCD1(49) = &H25
        CTCD0(50) = &H41
        CTCD1(50) = &H25
        CTCD0(51) = &H23
        CTCD1(51) = &H80
        CTCD0(52) = &H25
        CTCD1(52) = &H80
        CTCD0(53) = &H26
        CTCD1(53) = &H80
        CTCD0(54) = &H31
        CTCD1(54) = &H80
        CTCD0(55) = &H32
        CTCD1(55) = &H80
        CTCD0(56) = &H36
        CTCD1(56) = &H80
        CTCD0(57) = &H43
        CTCD1(57) = &H80
        CTCD0(58) = &H47
        CTCD1(58) = &H80
        CTCD0(59) = &H51
        CTCD1(59) = &H80
        CTCD0(60) = &H53
        CTCD1(60) = &H80
        CTCD0(61) = &H54
        CTCD1(61) = &H80
        CTCD0(62) = &H65
        CTCD1(62) = &H80
        CTCD0(63) = &H71
        CTCD1(63) = &H80
        CTCD0(64) = &H72
        CTCD1(64) = &H80
        CTCD0(65) = &H73
        CTCD1(65) = &H80
        CTCD0(66) = &H74
        CTCD1(66) = &H80
        CTCD0(67) = &H14
        CTCD1(67) = &H81
        CTCD0(68) = &H15
        CTCD1(68) = &H81
        CTCD0(69) = &H16
        CTCD1(69) = &H81
        CTCD0(70) = &H22
        CTCD1(70) = &H81
        CTCD0(71) = &H25
        CTCD1(71) = &H81
        CTCD0(72) = &H31
        CTCD1(72) = &H81
        CTCD0(73) = &H32
        CTCD1(73) = &H81
        CTCD0(74) = &H34
        CTCD1(74) = &H81
        CTCD0(75) = &H43
        CTCD1(75) = &H81
        CTCD0(76) = &H45
        CTCD1(76) = &H81
        CTCD0(77) = &H52
        CTCD1(77) = &H81
        CTCD0(78) = &H55
        CTCD1(78) = &H81
        CTCD0(79) = &H56
        CTCD1(79) = &H81
        CTCD0(80) = &H62
        CTCD1(80) = &H81
        CTCD0(81) = &H65
        CTCD1(81) = &H81
        CTCD0(82) = &H72
        CTCD1(82) = &H81
        CTCD0(83) = &H74
        CTCD1(83) = &H81
        CTCD0(84) = &H5
        CTCD1(84) = &H82
        CTCD0(85) = &H12
        CTCD1(85) = &H82
        CTCD0(86) = &H23
        CTCD1(86) = &H82
        CTCD0(87) = &H25
        CTCD1(87) = &H82
        CTCD0(88) = &H26
        CTCD1(88) = &H82
        CTCD0(89) = &H43
        CTCD1(89) = &H82
        CTCD0(90) = &H44
        CTCD1(90) = &H82
        CTCD0(91) = &H45
        CTCD1(91) = &H82
        CTCD0(92) = &H46
        CTCD1(92) = &H82
        CTCD0(93) = &H51
        CTCD1(93) = &H82
        CTCD0(94) = &H52
        CTCD1(94) = &H82
        CTCD0(95) = &H55
        CTCD1(95) = &H82
        CTCD0(96) = &H61
        CTCD1(96) = &H82
        CTCD0(97) = &H63
        CTCD1(97) = &H82
        CTCD0(98) = &H65
        CTCD1(98) = &H82
        CTCD0(99) = &H66
        CTCD1(99) = &H82
        CTCD0(100) = &H71
        CTCD1(100) = &H82
        CTCD0(101) = &H74
        CTCD1(101) = &H82
        CTCD0(102) = &H6
        CTCD1(102) = &H83
        CTCD0(103) = &H11
        CTCD1(103) = &H83
        CTCD0(104) = &H15
        CTCD1(104) = &H83
        CTCD0(105) = &H25
        CTCD1(105) = &H83
        CTCD0(106) = &H31
        CTCD1(106) = &H83
        CTCD0(107) = &H32
        CTCD1(107) = &H83
        CTCD0(108) = &H43
        CTCD1(108) = &H83
        CTCD0(109) = &H46
        CTCD1(109) = &H83
        CTCD0(110) = &H51
        CTCD1(110) = &H83
        CTCD0(111) = &H56
        CTCD1(111) = &H83
        CTCD0(112) = &H64
        CTCD1(112) = &H83
        CTCD0(113) = &H65
        CTCD1(113) = &H83
        CTCD0(114) = &H71
        CTCD1(114) = &H83
        CTCD0(115) = &H11
        CTCD1(115) = &H84
        CTCD0(116) = &H12
        CTCD1(116) = &H84
        CTCD0(117) = &H13
        CTCD1(117) = &H84
        CTCD0(118) = &H23
        CTCD1(118) = &H84
        CTCD0(119) = &H31
        CTCD1(119) = &H84
        CTCD0(120) = &H32
        CTCD1(120) = &H84
        CTCD0(121) = &H45
        CTCD1(121) = &H84
        CTCD0(122) = &H46
        CTCD1(122) = &H84
        CTCD0(123) = &H52
        CTCD1(123) = &H84
        CTCD0(124) = &H54
        CTCD1(124) = &H84
        CTCD0(125) = &H55
        CTCD1(125) = &H84
        CTCD0(126) = &H62
        CTCD1(126) = &H84
        CTCD0(127) = &H64
        CTCD1(127) = &H84
        CTCD0(128) = &H65
        CTCD1(128) = &H84
        CTCD0(129) = &H66
        CTCD1(129) = &H84
        CTCD0(130) = &H3
        CTCD1(130) = &H85
        CTCD0(131) = &H6
        CTCD1(131) = &H85
        CTCD0(132) = &H16
        CTCD1(132) = &H85
        CTCD0(133) = &H23
        CTCD1(133) = &H85
        CTCD0(134) = &H26
        CTCD1(134) = &H85
        CTCD0(135) = &H32
        CTCD1(135) = &H85
        CTCD0(136) = &H46
        CTCD1(136) = &H85
        CTCD0(137) = &H65
        CTCD1(137) = &H85
        CTCD0(138) = &H6
        CTCD1(138) = &H86
        CTCD0(139) = &H12
        CTCD1(139) = &H86
        CTCD0(140) = &H24
        CTCD1(140) = &H86
        CTCD0(141) = &H27
        CTCD1(141) = &H86
        CTCD0(142) = &H31
        CTCD1(142) = &H86
        CTCD0(143) = &H32
        CTCD1(143) = &H86
        CTCD0(144) = &H54
        CTCD1(144) = &H86
        CTCD0(145) = &H62
        CTCD1(145) = &H86
        CTCD0(146) = &H64
        CTCD1(146) = &H86
        CTCD0(147) = &H3
        CTCD1(147) = &H87
        CTCD0(148) = &H12
        CTCD1(148) = &H87
        CTCD0(149) = &H23
        CTCD1(149) = &H87
        CTCD0(150) = &H31
        CTCD1(150) = &H87
        CTCD0(151) = &H32
        CTCD1(151) = &H87
        CTCD0(152) = &H34
        CTCD1(152) = &H87
        CTCD0(153) = &H43
        CTCD1(153) = &H87
        CTCD0(154) = &H54
        CTCD1(154) = &H87
        CTCD0(155) = &H23
        CTCD1(155) = &HC0
        CTCD0(156) = &H25
        CTCD1(156) = &HC0
        CTCD0(157) = &H26
        CTCD1(157) = &HC0
        CTCD0(158) = &H31
        CTCD1(158) = &HC0
        CTCD0(159) = &H32
        CTCD1(159) = &HC0
        CTCD0(160) = &H36
        CTCD1(160) = &HC0
        CTCD0(161) = &H43
        CTCD1(161) = &HC0
        CTCD0(162) = &H47
        CTCD1(162) = &HC0
        CTCD0(163) = &H51
        CTCD1(163) = &HC0
        CTCD0(164) = &H53
        CTCD1(164) = &HC0
        CTCD0(165) = &H54
        CTCD1(165) = &HC0
        CTCD0(166) = &H65
        CTCD1(166) = &HC0
        CTCD0(167) = &H71
        CTCD1(167) = &HC0
        CTCD0(168) = &H72
        CTCD1(168) = &HC0
        CTCD0(169) = &H73
        CTCD1(169) = &HC0
        CTCD0(170) = &H74
        CTCD1(170) = &HC0
        CTCD0(171) = &H14
        CTCD1(171) = &HC1
        CTCD0(172) = &H15
        CTCD1(172) = &HC1
        CTCD0(173) = &H16
        CTCD1(173) = &HC1
        CTCD0(174) = &H22
        CTCD1(174) = &HC1
        CTCD0(175) = &H25
        CTCD1(175) = &HC1
        CTCD0(176) = &H31
        CTCD1(176) = &HC1
        CTCD0(177) = &H32
        CTCD1(177) = &HC1
        CTCD0(178) = &H34
        CTCD1(178) = &HC1
        CTCD0(179) = &H43
        CTCD1(179) = &HC1
        CTCD0(180) = &H45
        CTCD1(180) = &HC1
        CTCD0(181) = &H52
        CTCD1(181) = &HC1
        CTCD0(182) = &H55
        CTCD1(182) = &HC1
        CTCD0(183) = &H56
        CTCD1(183) = &HC1
        CTCD0(184) = &H62
        CTCD1(184) = &HC1
        CTCD0(185) = &H65
        CTCD1(185) = &HC1
        CTCD0(186) = &H72
        CTCD1(186) = &HC1
        CTCD0(187) = &H74
        CTCD1(187) = &HC1
        CTCD0(188) = &H5
        CTCD1(188) = &HC2
        CTCD0(189) = &H12
        CTCD1(189) = &HC2
        CTCD0(190) = &H23
        CTCD1(190) = &HC2
        CTCD0(191) = &H25
        CTCD1(191) = &HC2
        CTCD0(192) = &H26
        CTCD1(192) = &HC2
        CTCD0(193) = &H43
        CTCD1(193) = &HC2
        CTCD0(194) = &H44
        CTCD1(194) = &HC2
        CTCD0(195) = &H45
        CTCD1(195) = &HC2
        CTCD0(196) = &H46
        CTCD1(196) = &HC2
        CTCD0(197) = &H51
        CTCD1(197) = &HC2
        CTCD0(198) = &H52
        CTCD1(198) = &HC2
        CTCD0(199) = &H55
        CTCD1(199) = &HC2
        CTCD0(200) = &H61
        CTCD1(200) = &HC2
        CTCD0(201) = &H63
        CTCD1(201) = &HC2
        CTCD0(202) = &H65
        CTCD1(202) = &HC2
        CTCD0(203) = &H66
        CTCD1(203) = &HC2
        CTCD0(204) = &H71
        CTCD1(204) = &HC2
        CTCD0(205) = &H74
        CTCD1(205) = &HC2
        CTCD0(206) = &H6
        CTCD1(206) = &HC3
        CTCD0(207) = &H11
        CTCD1(207) = &HC3
        CTCD0(208) = &H15
        CTCD1(208) = &HC3
        CTCD0(209) = &H25
        CTCD1(209) = &HC3
        CTCD0(210) = &H31
        CTCD1(210) = &HC3
        CTCD0(211) = &H32
        CTCD1(211) = &HC3
        CTCD0(212) = &H43
        CTCD1(212) = &HC3
        CTCD0(213) = &H46
        CTCD1(213) = &HC3
        CTCD0(214) = &H51
        CTCD1(214) = &HC3
        CTCD0(215) = &H56
        CTCD1(215) = &HC3
        CTCD0(216) = &H64
        CTCD1(216) = &HC3
        CTCD0(217) = &H65
        CTCD1(217) = &HC3
        CTCD0(218) = &H71
        CTCD1(218) = &HC3
        CTCD0(219) = &H11
        CTCD1(219) = &HC4
        CTCD0(220) = &H12
        CTCD1(220) = &HC4
        CTCD0(221) = &H13
        CTCD1(221) = &HC4
        CTCD0(222) = &H23
        CTCD1(222) = &HC4
        CTCD0(223) = &H31
        CTCD1(223) = &HC4
        CTCD0(224) = &H32
        CTCD1(224) = &HC4
        CTCD0(225) = &H45
        CTCD1(225) = &HC4
        CTCD0(226) = &H46
        CTCD1(226) = &HC4
        CTCD0(227) = &H52
        CTCD1(227) = &HC4
        CTCD0(228) = &H54
        CTCD1(228) = &HC4
        CTCD0(229) = &H55
        CTCD1(229) = &HC4
        CTCD0(230) = &H62
        CTCD1(230) = &HC4
        CTCD0(231) = &H64
        CTCD1(231) = &HC4
        CTCD0(232) = &H65
        CTCD1(232) = &HC4
        CTCD0(233) = &H66
        CTCD1(233) = &HC4
        CTCD0(234) = &H3
        CTCD1(234) = &HC5
        CTCD0(235) = &H6
        CTCD1(235) = &HC5
        CTCD0(236) = &H16
        CTCD1(236) = &HC5
        CTCD0(237) = &H23
        CTCD1(237) = &HC5
        CTCD0(238) = &H26
        CTCD1(238) = &HC5
        CTCD0(239) = &H32
        CTCD1(239) = &HC5
        CTCD0(240) = &H46
        CTCD1(240) = &HC5
        CTCD0(241) = &H65
        CTCD1(241) = &HC5
        CTCD0(242) = &H6
        CTCD1(242) = &HC6
        CTCD0(243) = &H12
        CTCD1(243) = &HC6
        CTCD0(244) = &H24
        CTCD1(244) = &HC6
        CTCD0(245) = &H27
        CTCD1(245) = &HC6
        CTCD0(246) = &H31
        CTCD1(246) = &HC6
        CTCD0(247) = &H32
        CTCD1(247) = &HC6
        CTCD0(248) = &H54
        CTCD1(248) = &HC6
        CTCD0(249) = &H62
        CTCD1(249) = &HC6
        CTCD0(250) = &H64
        CTCD1(250) = &HC6
        CTCD0(251) = &H3
        CTCD1(251) = &HC7
        CTCD0(252) = &H12
        CTCD1(252) = &HC7
        CTCD0(253) = &H23
        CTCD1(253) = &HC7
        CTCD0(254) = &H31
        CTCD1(254) = &HC7
        CTCD0(255) = &H32
        CTCD1(255) = &HC7
        CTCD0(256) = &H34
        CTCD1(256) = &HC7
        CTCD0(257) = &H43
        CTCD1(257) = &HC7
        CTCD0(258) = &H54
        CTCD1(258) = &HC7

    End Sub
    ''' <summary>
    ''' Sets CTCVV from a fixed key list: every key becomes -1, key 65535 maps to index 0, and the
    ''' listed keys map to indices 1 to 212. Key 0 stays -1 here, whereas CTCSS_INIT maps it to 0.
    ''' </summary>
    Public Sub CTCVV_index_load_2()
        Dim A As Integer
        ' Clears the full range 0 to 65535, including 65535, which the next line then sets; the
        ' other clearing loops stop at 65534.
        For A = 0 To 65535
            CTCVV(A) = -1
        Next

        ' Key 65535, the combined value of FF FF, maps to index 0.
        CTCVV(65535) = 0
        CTCVV(1648) = 1
        CTCVV(1683) = 2
        CTCVV(1817) = 3
        CTCVV(1860) = 4
        CTCVV(1904) = 5
        CTCVV(1943) = 6
        CTCVV(2085) = 7
        CTCVV(2132) = 8
        CTCVV(2181) = 9
        CTCVV(2325) = 10
        CTCVV(2376) = 11
        CTCVV(2420) = 12
        CTCVV(4096) = 13
        CTCVV(4149) = 14
        CTCVV(4210) = 15
        CTCVV(4361) = 16
        CTCVV(4424) = 17
        CTCVV(4488) = 18
        CTCVV(4656) = 19
        CTCVV(4723) = 20
        CTCVV(4888) = 21
        CTCVV(4965) = 22
        CTCVV(5139) = 23
        CTCVV(5218) = 24
        CTCVV(5396) = 25
        CTCVV(5479) = 26
        CTCVV(5528) = 27
        CTCVV(5666) = 28
        CTCVV(5717) = 29
        CTCVV(5753) = 30
        CTCVV(5907) = 31
        CTCVV(5944) = 32
        CTCVV(6003) = 33
        CTCVV(6041) = 34
        CTCVV(6197) = 35
        CTCVV(6242) = 36
        CTCVV(6297) = 37
        CTCVV(6440) = 38
        CTCVV(6502) = 39
        CTCVV(6549) = 40
        CTCVV(8245) = 41
        CTCVV(8293) = 42
        CTCVV(8455) = 43
        CTCVV(8577) = 44
        CTCVV(8791) = 45
        CTCVV(8849) = 46
        CTCVV(9014) = 47
        CTCVV(9240) = 48
        CTCVV(9475) = 49
        CTCVV(9537) = 50

        ' Keys jump here: index 51 onward use keys from 32803 up, far above the first block of
        ' keys.
        CTCVV(32803) = 51
        CTCVV(32805) = 52
        CTCVV(32806) = 53
        CTCVV(32817) = 54
        CTCVV(32818) = 55
        CTCVV(32822) = 56
        CTCVV(32835) = 57
        CTCVV(32839) = 58
        CTCVV(32849) = 59
        CTCVV(32851) = 60
        CTCVV(32852) = 61
        CTCVV(32869) = 62
        CTCVV(32881) = 63
        CTCVV(32882) = 64
        CTCVV(32883) = 65
        CTCVV(32884) = 66
        CTCVV(33044) = 67
        CTCVV(33045) = 68
        CTCVV(33046) = 69
        CTCVV(33058) = 70
        CTCVV(33061) = 71
        CTCVV(33073) = 72
        CTCVV(33074) = 73
        CTCVV(33076) = 74
        CTCVV(33091) = 75
        CTCVV(33093) = 76
        CTCVV(33106) = 77
        CTCVV(33109) = 78
        CTCVV(33110) = 79
        CTCVV(33122) = 80
        CTCVV(33125) = 81
        CTCVV(33138) = 82
        CTCVV(33140) = 83
        CTCVV(33285) = 84
        CTCVV(33298) = 85
        CTCVV(33315) = 86
        CTCVV(33317) = 87
        CTCVV(33318) = 88
        CTCVV(33347) = 89
        CTCVV(33348) = 90
        CTCVV(33349) = 91
        CTCVV(33350) = 92
        CTCVV(33361) = 93
        CTCVV(33362) = 94
        CTCVV(33365) = 95
        CTCVV(33377) = 96
        CTCVV(33379) = 97
        CTCVV(33381) = 98
        CTCVV(33382) = 99
        CTCVV(33393) = 100
        CTCVV(33396) = 101
        CTCVV(33542) = 102
        CTCVV(33553) = 103
        CTCVV(33557) = 104
        CTCVV(33573) = 105
        CTCVV(33585) = 106
        CTCVV(33586) = 107
        CTCVV(33603) = 108
        CTCVV(33606) = 109
        CTCVV(33617) = 110
        CTCVV(33622) = 111
        CTCVV(33636) = 112
        CTCVV(33637) = 113
        CTCVV(33649) = 114
        CTCVV(33809) = 115
        CTCVV(33810) = 116
        CTCVV(33811) = 117
        CTCVV(33827) = 118
        CTCVV(33841) = 119
        CTCVV(33842) = 120
        CTCVV(33861) = 121
        CTCVV(33862) = 122
        CTCVV(33874) = 123
        CTCVV(33876) = 124
        CTCVV(33877) = 125
        CTCVV(33890) = 126
        CTCVV(33892) = 127
        CTCVV(33893) = 128
        CTCVV(33894) = 129
        CTCVV(34051) = 130
        CTCVV(34054) = 131
        CTCVV(34070) = 132
        CTCVV(34083) = 133
        CTCVV(34086) = 134
        CTCVV(34098) = 135
        CTCVV(34118) = 136
        CTCVV(34149) = 137
        CTCVV(34310) = 138
        CTCVV(34322) = 139
        CTCVV(34340) = 140
        CTCVV(34343) = 141
        CTCVV(34353) = 142
        CTCVV(34354) = 143
        CTCVV(34388) = 144
        CTCVV(34402) = 145
        CTCVV(34404) = 146
        CTCVV(34563) = 147
        CTCVV(34578) = 148
        CTCVV(34595) = 149
        CTCVV(34609) = 150
        CTCVV(34610) = 151
        CTCVV(34612) = 152
        CTCVV(34627) = 153
        CTCVV(34644) = 154

        ' Keys jump again: index 155 onward use keys from 49187 up.
        CTCVV(49187) = 155
        CTCVV(49189) = 156
        CTCVV(49190) = 157
        CTCVV(49201) = 158
        CTCVV(49202) = 159
        CTCVV(49206) = 160
        CTCVV(49219) = 161
        CTCVV(49223) = 162
        CTCVV(49233) = 163
        CTCVV(49235) = 164
        CTCVV(49236) = 165
        CTCVV(49253) = 166
        CTCVV(49265) = 167
        CTCVV(49266) = 168
        CTCVV(49267) = 169
        CTCVV(49268) = 170
        CTCVV(49428) = 171
        CTCVV(49429) = 172
        CTCVV(49430) = 173
        CTCVV(49442) = 174
        CTCVV(49445) = 175
        CTCVV(49457) = 176
        CTCVV(49458) = 177
        CTCVV(49460) = 178
        CTCVV(49475) = 179
        CTCVV(49477) = 180
        CTCVV(49490) = 181
        CTCVV(49493) = 182
        CTCVV(49494) = 183
        CTCVV(49506) = 184
        CTCVV(49509) = 185
        CTCVV(49522) = 186
        CTCVV(49524) = 187
        CTCVV(49669) = 188
        CTCVV(49682) = 189
        CTCVV(49699) = 190
        CTCVV(49701) = 191
        CTCVV(49702) = 192
        CTCVV(49731) = 193
        CTCVV(49732) = 194
        CTCVV(49733) = 195
        CTCVV(49734) = 196
        CTCVV(49745) = 197
        CTCVV(49746) = 198
        CTCVV(49749) = 199
        CTCVV(49761) = 200
        CTCVV(49763) = 201
        CTCVV(49765) = 202
        CTCVV(49766) = 203
        CTCVV(49777) = 204
        CTCVV(49780) = 205
        CTCVV(49926) = 206
        CTCVV(49937) = 207
        CTCVV(49941) = 208
        CTCVV(49957) = 209
        CTCVV(49969) = 210
        CTCVV(49970) = 211
        CTCVV(49987) = 212
    End Sub
    ''' <summary>
    ''' Rebuilds CTCVV from computed ranges. Keys 1 to 208 map to indices 2001 to 2208 and keys 510
    ''' to 2509 map to indices 1 to 2000. Every other key is -1, except 65535, which maps to 0.
    ''' </summary>
    Public Sub CTCVV_index_load()
        Dim A As Integer
        For A = 0 To 65534
            CTCVV(A) = -1
        Next

        CTCVV(65535) = 0

        ' Key A points to 2000 + A, so A = 1 reaches index 2001.
        For A = 1 To 208
            CTCVV(A) = 2000 + A
        Next

        ' Key 509 + A points to A, so key 510 is index 1 and key 2509 is index 2000. This range
        ' does not overlap keys 1 to 208, so neither loop overwrites the other.
        For A = 1 To 2000
            CTCVV(509 + A) = A
        Next

    End Sub
    ''' <summary>
    ''' Writes one text line for each index 0 to A_dim.ToneN to a fixed file path. Each line is a
    ''' CTCD0 and CTCD1 assignment derived from the CTCIndex label at that index, followed by the
    ''' label as a trailing comment. Labels are processed for 0 to L, so L and A_dim.ToneN must not
    ''' exceed 258, the last slot of Ul, and lines past L come out empty. No module array is
    ''' changed.
    ''' </summary>
    Public Sub CTCSS_str_D0D1(ByVal L As Integer)
        Dim A As Integer, Cs As String, S1 As String
        Dim Ul(258) As String, XX As String, CG As String, CGH As String
        Dim B As Single
        Dim SW As System.IO.StreamWriter
        ' Each label is tried first as a number and, if that gives nothing positive, as a DCS
        ' label.
        For A = 0 To L
            XX = CTCIndex(A)
            Try
                ' Val reads the leading number, so "67.0" gives 67 and "D023N" gives 0. A failure
                ' also leaves 0, which sends the label to the DCS branch.
                B = CSng(Val(XX))
            Catch ex As Exception
                B = 0
            End Try

            If B > 0 Then
                ' This is the value in tenths as text, so 67 gives "670" and 100 gives "1000".
                Cs = (B * 10).ToString
                ' A three-digit value is padded to four digits so the two-character slices below
                ' always come from the same positions.
                If Cs.Length = 3 Then Cs = "0" & Cs
                ' Digits 3 and 4 go to CTCD0 and digits 1 and 2 to CTCD1, each written as a hex
                ' literal. "0670" at index 1 yields CTCD0(1)=&H70:CTCD1( 1)=&H06.
                CG = "CTCD0(" & A & ")=&H" & Mid(Cs, 3, 2) & ":CTCD1( " & A & ")=&H" & Mid(Cs, 1, 2)
                Ul(A) = CG
                GoTo DDD
            End If

            S1 = Mid(XX, 5, 1)
            Select Case S1
                Case "I"
                    CGH = "C" & Mid(XX, 2, 1)
                    CG = Mid(XX, 3, 2)
                    Ul(A) = "CTCD0(" & A & ")=&H" & CG & ":CTCD1(" & A & ")=&H" & CGH
                    GoTo DDD
                ' For N labels, the high byte is "8" plus the first code digit, so "D023N" yields
                ' &H23 and &H80.
                Case "N"
                    CGH = "8" & Mid(XX, 2, 1)
                    CG = Mid(XX, 3, 2)
                    Ul(A) = "CTCD0(" & A & ")=&H" & CG & ":CTCD1(" & A & ")=&H" & CGH
                    GoTo DDD
            End Select
DDD:
            ' The label is appended after an apostrophe, so every generated line carries it as a
            ' Visual Basic comment.
            Ul(A) &= "  '" & XX
        Next

        ' Creating the writer throws if the path cannot be opened, and nothing in this routine
        ' catches it.
        SW = New System.IO.StreamWriter("D:\CTCSS.TXT")
        ' Each line is flushed at once, so text already written stays in the file if a later line
        ' throws.
        For A = 0 To A_dim.ToneN
            SW.WriteLine(Ul(A))
            SW.Flush()
        Next

        SW.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds CTCVV from whatever CTCD0 and CTCD1 currently hold for indices 0 to A_dim.ToneN,
    ''' and writes each key, index and label to a text file when it can be created. Key 65535 is
    ''' not cleared first, so it keeps its old entry unless index 0 holds FF FF.
    ''' </summary>
    Public Sub CTCVVtoindex()
        Dim Ch As String, I As Integer
        Dim B As Integer
        For I = 0 To 65534
            CTCVV(I) = -1
        Next

        ' A file that cannot be created leaves SW Nothing; the keys are still set.
        Dim SW As System.IO.StreamWriter = Nothing
        Try
            SW = New System.IO.StreamWriter("D:\CTCSSV1.TXT")
        Catch ex As Exception
        End Try
        ' Any other exception ends the loop without a message.
        Try
            ' A_dim.ToneN sets how far the rebuild goes. Indices past it get no key even when
            ' their bytes are set, because every key was cleared above.
            For I = 0 To A_dim.ToneN
                ' CTCD1 is a Byte multiplied by the Integer &H100, so B always lies between 0 and
                ' 65535 and fits CTCVV. After CTCSS_INIT, index 71 holds 158 and 2 and gives B = 2
                ' * 256 + 158 = 670.
                B = CTCD1(I) * &H100 + CTCD0(I)
                ' When two indices share a byte pair, the higher index wins because it is written
                ' later in the loop.
                CTCVV(B) = I
                ' Each listing line shows the key, the index and the label, in the same shape as a
                ' CTCVV assignment.
                Ch = "CTCVV(" & B.ToString & ")= " & I & "    '" & CTCIndex(I)
                If SW IsNot Nothing Then SW.WriteLine(Ch) : SW.Flush()
            Next
        Catch ex As Exception

        End Try
        If SW IsNot Nothing Then SW.Close()
    End Sub
End Module
