' Holds program-wide byte buffers and text lookup tables, plus helpers for dialogs, waiting and
' one flag edit. CTCIndexLoad and CTCIndexLoadZA721 both fill the same CTCIndex array, so
' whichever ran last decides its contents until the other runs. RxOrTX446 and RxOrTXZA721Mhz each
' fill their own table and can run in any order. SaveData edits ReadData in place, and the two
' dialog helpers show shared form instances that keep their state between calls. Option Explicit
' On makes every variable need a declaration, which the arrays and locals below satisfy.
Option Explicit On 

Imports System
Imports System.Windows.Forms

''' <summary>
''' Because this is a Module, every member is shared: one copy of each array exists for the whole
''' program, and any form can read or overwrite it without naming the module.
''' </summary>
Module Module1_DataPublic

    Public HandSk As String, PassWordFlag As Boolean
    Public MiMa As Boolean
    ''' <summary>
    ''' VB array bounds are inclusive, so this is 501 rows (0 to 500) by 12 columns (0 to 11).
    ''' WriteBuf, ReadData and CopyReadData share this shape, so a row and column index valid for
    ''' one is valid for the others.
    ''' </summary>
    Public WriteBuf(500, 11) As Byte
    ''' <summary>
    ''' Holds 501 bytes, indexed 0 to 500, one per row of the two-dimensional buffers.
    ''' </summary>
    Public ComD(500) As Byte
    ''' <summary>
    ''' SaveData indexes this array at rows 8 to 38 and column 8, well inside its 0 to 500 and 0 to
    ''' 11 bounds.
    ''' </summary>
    Public ReadData(500, 11) As Byte
    ''' <summary>
    ''' Has the same shape as ReadData, so the two can be copied or compared element by element
    ''' without a bounds check.
    ''' </summary>
    Public CopyReadData(500, 11) As Byte

    ''' <summary>
    ''' Upper bounds are inclusive: CTCIndex has 259 slots (0 to 258), RXTXIndex 25 and
    ''' RXTXZA721Index 14, matching exactly the highest index each loader below writes.
    ''' </summary>
    Public CTCIndex(258) As String, RXTXIndex(24) As String, RXTXZA721Index(13) As String
    ''' <summary>
    ''' RRW is declared without a size, so it stays Nothing until code elsewhere assigns or ReDims
    ''' it. Indexing it before then throws a NullReferenceException.
    ''' </summary>
    Public RRW() As Byte, selectCanael As Boolean, selectNo As Boolean, OPENSAVE As Boolean

    ''' <summary>
    ''' Fills all 259 CTCIndex slots: slot 0 is "OFF", slots 1 to 50 are numbers formatted to one
    ''' decimal, slots 51 to 154 are codes ending in N, and slots 155 to 258 repeat those same codes
    ''' in the same order ending in I. Slot n and slot n + 104 therefore differ only in the last
    ''' letter.
    ''' </summary>
    Public Sub CTCIndexLoad()
        ' Slot 0 is the only non-numeric entry before the code block, so index 0 always maps to
        ' the text "OFF".
        CTCIndex(0) = "OFF"
        ' Format with "0.0" always gives exactly one decimal digit, so 67 becomes "67.0" and 100
        ' becomes "100.0". The decimal separator follows the current culture, so a locale that
        ' uses a comma would produce "67,0".
        CTCIndex(1) = Format(67, "0.0")
        CTCIndex(2) = Format(69.3, "0.0")

        CTCIndex(3) = Format(71.9, "0.0")
        CTCIndex(4) = Format(74.4, "0.0")

        CTCIndex(5) = Format(77, "0.0")
        CTCIndex(6) = Format(79.7, "0.0")
        CTCIndex(7) = Format(82.5, "0.0")
        CTCIndex(8) = Format(85.4, "0.0")
        CTCIndex(9) = Format(88.5, "0.0")
        CTCIndex(10) = Format(91.5, "0.0")
        CTCIndex(11) = Format(94.8, "0.0")
        CTCIndex(12) = Format(97.4, "0.0")
        CTCIndex(13) = Format(100, "0.0")
        CTCIndex(14) = Format(103.5, "0.0")
        CTCIndex(15) = Format(107.2, "0.0")
        CTCIndex(16) = Format(110.9, "0.0")
        CTCIndex(17) = Format(114.8, "0.0")
        CTCIndex(18) = Format(118.8, "0.0")
        CTCIndex(19) = Format(123, "0.0")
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

        CTCIndex(51) = "D023N"
        CTCIndex(52) = "D025N"
        CTCIndex(53) = "D026N"
        CTCIndex(54) = "D031N"
        CTCIndex(55) = "D032N"
        CTCIndex(56) = "D036N"
        CTCIndex(57) = "D043N"
        CTCIndex(58) = "D047N"
        CTCIndex(59) = "D051N"
        CTCIndex(60) = "D053N"
        CTCIndex(61) = "D054N"
        CTCIndex(62) = "D065N"
        CTCIndex(63) = "D071N"
        CTCIndex(64) = "D072N"
        CTCIndex(65) = "D073N"
        CTCIndex(66) = "D074N"
        CTCIndex(67) = "D114N"
        CTCIndex(68) = "D115N"
        CTCIndex(69) = "D116N"
        CTCIndex(70) = "D122N"
        CTCIndex(71) = "D125N"
        CTCIndex(72) = "D131N"
        CTCIndex(73) = "D132N"
        CTCIndex(74) = "D134N"
        CTCIndex(75) = "D143N"
        CTCIndex(76) = "D145N"
        CTCIndex(77) = "D152N"
        CTCIndex(78) = "D155N"
        CTCIndex(79) = "D156N"
        CTCIndex(80) = "D162N"
        CTCIndex(81) = "D165N"
        CTCIndex(82) = "D172N"
        CTCIndex(83) = "D174N"
        CTCIndex(84) = "D205N"
        CTCIndex(85) = "D212N"
        CTCIndex(86) = "D223N"
        CTCIndex(87) = "D225N"
        CTCIndex(88) = "D226N"
        CTCIndex(89) = "D243N"
        CTCIndex(90) = "D244N"
        CTCIndex(91) = "D245N"
        CTCIndex(92) = "D246N"
        CTCIndex(93) = "D251N"
        CTCIndex(94) = "D252N"
        CTCIndex(95) = "D255N"
        CTCIndex(96) = "D261N"
        CTCIndex(97) = "D263N"
        CTCIndex(98) = "D265N"
        CTCIndex(99) = "D266N"
        CTCIndex(100) = "D271N"
        CTCIndex(101) = "D274N"
        CTCIndex(102) = "D306N"
        CTCIndex(103) = "D311N"
        CTCIndex(104) = "D315N"
        CTCIndex(105) = "D325N"
        CTCIndex(106) = "D331N"
        CTCIndex(107) = "D332N"
        CTCIndex(108) = "D343N"
        CTCIndex(109) = "D346N"
        CTCIndex(110) = "D351N"
        CTCIndex(111) = "D356N"
        CTCIndex(112) = "D364N"
        CTCIndex(113) = "D365N"
        CTCIndex(114) = "D371N"
        CTCIndex(115) = "D411N"
        CTCIndex(116) = "D412N"
        CTCIndex(117) = "D413N"
        CTCIndex(118) = "D423N"
        CTCIndex(119) = "D431N"
        CTCIndex(120) = "D432N"
        CTCIndex(121) = "D445N"
        CTCIndex(122) = "D446N"
        CTCIndex(123) = "D452N"
        CTCIndex(124) = "D454N"
        CTCIndex(125) = "D455N"
        CTCIndex(126) = "D462N"
        CTCIndex(127) = "D464N"
        CTCIndex(128) = "D465N"
        CTCIndex(129) = "D466N"
        CTCIndex(130) = "D503N"
        CTCIndex(131) = "D506N"
        CTCIndex(132) = "D516N"
        CTCIndex(133) = "D523N"
        CTCIndex(134) = "D526N"
        CTCIndex(135) = "D532N"
        CTCIndex(136) = "D546N"
        CTCIndex(137) = "D565N"
        CTCIndex(138) = "D606N"
        CTCIndex(139) = "D612N"
        CTCIndex(140) = "D624N"
        CTCIndex(141) = "D627N"
        CTCIndex(142) = "D631N"
        CTCIndex(143) = "D632N"
        CTCIndex(144) = "D654N"
        CTCIndex(145) = "D662N"
        CTCIndex(146) = "D664N"
        CTCIndex(147) = "D703N"
        CTCIndex(148) = "D712N"
        CTCIndex(149) = "D723N"
        CTCIndex(150) = "D731N"
        CTCIndex(151) = "D732N"
        CTCIndex(152) = "D734N"
        CTCIndex(153) = "D743N"
        CTCIndex(154) = "D754N"

        ' Offset 104 from the N block: for example slot 51 "D023N" pairs with slot 155 "D023I",
        ' and slot 154 "D754N" pairs with slot 258 "D754I".
        CTCIndex(155) = "D023I"
        CTCIndex(156) = "D025I"
        CTCIndex(157) = "D026I"
        CTCIndex(158) = "D031I"
        CTCIndex(159) = "D032I"
        CTCIndex(160) = "D036I"
        CTCIndex(161) = "D043I"
        CTCIndex(162) = "D047I"
        CTCIndex(163) = "D051I"
        CTCIndex(164) = "D053I"
        CTCIndex(165) = "D054I"
        CTCIndex(166) = "D065I"
        CTCIndex(167) = "D071I"
        CTCIndex(168) = "D072I"
        CTCIndex(169) = "D073I"
        CTCIndex(170) = "D074I"
        CTCIndex(171) = "D114I"
        CTCIndex(172) = "D115I"
        CTCIndex(173) = "D116I"
        CTCIndex(174) = "D122I"
        CTCIndex(175) = "D125I"
        CTCIndex(176) = "D131I"
        CTCIndex(177) = "D132I"
        CTCIndex(178) = "D134I"
        CTCIndex(179) = "D143I"
        CTCIndex(180) = "D145I"
        CTCIndex(181) = "D152I"
        CTCIndex(182) = "D155I"
        CTCIndex(183) = "D156I"
        CTCIndex(184) = "D162I"
        CTCIndex(185) = "D165I"
        CTCIndex(186) = "D172I"
        CTCIndex(187) = "D174I"
        CTCIndex(188) = "D205I"
        CTCIndex(189) = "D212I"
        CTCIndex(190) = "D223I"
        CTCIndex(191) = "D225I"
        CTCIndex(192) = "D226I"
        CTCIndex(193) = "D243I"
        CTCIndex(194) = "D244I"
        CTCIndex(195) = "D245I"
        CTCIndex(196) = "D246I"
        CTCIndex(197) = "D251I"
        CTCIndex(198) = "D252I"
        CTCIndex(199) = "D255I"
        CTCIndex(200) = "D261I"
        CTCIndex(201) = "D263I"
        CTCIndex(202) = "D265I"
        CTCIndex(203) = "D266I"
        CTCIndex(204) = "D271I"
        CTCIndex(205) = "D274I"
        CTCIndex(206) = "D306I"
        CTCIndex(207) = "D311I"
        CTCIndex(208) = "D315I"
        CTCIndex(209) = "D325I"
        CTCIndex(210) = "D331I"
        CTCIndex(211) = "D332I"
        CTCIndex(212) = "D343I"
        CTCIndex(213) = "D346I"
        CTCIndex(214) = "D351I"
        CTCIndex(215) = "D356I"
        CTCIndex(216) = "D364I"
        CTCIndex(217) = "D365I"
        CTCIndex(218) = "D371I"
        CTCIndex(219) = "D411I"
        CTCIndex(220) = "D412I"
        CTCIndex(221) = "D413I"
        CTCIndex(222) = "D423I"
        CTCIndex(223) = "D431I"
        CTCIndex(224) = "D432I"
        CTCIndex(225) = "D445I"
        CTCIndex(226) = "D446I"
        CTCIndex(227) = "D452I"
        CTCIndex(228) = "D454I"
        CTCIndex(229) = "D455I"
        CTCIndex(230) = "D462I"
        CTCIndex(231) = "D464I"
        CTCIndex(232) = "D465I"
        CTCIndex(233) = "D466I"
        CTCIndex(234) = "D503I"
        CTCIndex(235) = "D506I"
        CTCIndex(236) = "D516I"
        CTCIndex(237) = "D523I"
        CTCIndex(238) = "D526I"
        CTCIndex(239) = "D532I"
        CTCIndex(240) = "D546I"
        CTCIndex(241) = "D565I"
        CTCIndex(242) = "D606I"
        CTCIndex(243) = "D612I"
        CTCIndex(244) = "D624I"
        CTCIndex(245) = "D627I"
        CTCIndex(246) = "D631I"
        CTCIndex(247) = "D632I"
        CTCIndex(248) = "D654I"
        CTCIndex(249) = "D662I"
        CTCIndex(250) = "D664I"
        CTCIndex(251) = "D703I"
        CTCIndex(252) = "D712I"
        CTCIndex(253) = "D723I"
        CTCIndex(254) = "D731I"
        CTCIndex(255) = "D732I"
        CTCIndex(256) = "D734I"
        CTCIndex(257) = "D743I"
        CTCIndex(258) = "D754I"

    End Sub
    ''' <summary>
    ''' Writes into the same CTCIndex array as CTCIndexLoad and overwrites all 259 slots, so calling
    ''' one loader fully replaces the other's table. Slots 0 and 51 to 258 match CTCIndexLoad, while
    ''' slots 1 to 50 differ.
    ''' </summary>
    Public Sub CTCIndexLoadZA721()
        CTCIndex(0) = "OFF"
        ' An empty format string gives the number's general form, so slots 1 to 38 hold the plain
        ' whole numbers "1" to "38" with no decimal part.
        CTCIndex(1) = Format(1, "")
        CTCIndex(2) = Format(2, "")

        CTCIndex(3) = Format(3, "")
        CTCIndex(4) = Format(4, "")

        CTCIndex(5) = Format(5, "")
        CTCIndex(6) = Format(6, "")
        CTCIndex(7) = Format(7, "")
        CTCIndex(8) = Format(8, "")
        CTCIndex(9) = Format(9, "")
        CTCIndex(10) = Format(10, "")
        CTCIndex(11) = Format(11, "")
        CTCIndex(12) = Format(12, "")
        CTCIndex(13) = Format(13, "")
        CTCIndex(14) = Format(14, "")
        CTCIndex(15) = Format(15, "")
        CTCIndex(16) = Format(16, "")
        CTCIndex(17) = Format(17, "")
        CTCIndex(18) = Format(18, "")
        CTCIndex(19) = Format(19, "")
        CTCIndex(20) = Format(20, "")
        CTCIndex(21) = Format(21, "")
        CTCIndex(22) = Format(22, "")
        CTCIndex(23) = Format(23, "")
        CTCIndex(24) = Format(24, "")
        CTCIndex(25) = Format(25, "")
        CTCIndex(26) = Format(26, "")
        CTCIndex(27) = Format(27, "")
        CTCIndex(28) = Format(28, "")
        CTCIndex(29) = Format(29, "")
        CTCIndex(30) = Format(30, "")
        CTCIndex(31) = Format(31, "")
        CTCIndex(32) = Format(32, "")
        CTCIndex(33) = Format(33, "")
        CTCIndex(34) = Format(34, "")
        CTCIndex(35) = Format(35, "")
        CTCIndex(36) = Format(36, "")
        CTCIndex(37) = Format(37, "")
        CTCIndex(38) = Format(38, "")

        ' Slot 39 switches back to the one-decimal "0.0" format, so slots 39 to 50 read like the
        ' decimal entries of CTCIndexLoad, for example "69.3".
        CTCIndex(39) = Format(69.3, "0.0")

        ' Slots 40 to 50 are eleven values that also appear in CTCIndexLoad's slots 1 to 50, but
        ' at different indexes. For example, "159.8" is slot 27 there and slot 40 here, so an
        ' index is only meaningful together with the loader that filled the table.
        CTCIndex(40) = Format(159.8, "0.0")
        CTCIndex(41) = Format(165.5, "0.0")
        CTCIndex(42) = Format(171.3, "0.0")
        CTCIndex(43) = Format(177.3, "0.0")
        CTCIndex(44) = Format(183.5, "0.0")
        CTCIndex(45) = Format(189.9, "0.0")
        CTCIndex(46) = Format(196.6, "0.0")
        CTCIndex(47) = Format(199.5, "0.0")
        CTCIndex(48) = Format(206.5, "0.0")
        CTCIndex(49) = Format(229.1, "0.0")
        CTCIndex(50) = Format(254.1, "0.0")

        ' From slot 51 to the end, the entries are identical to CTCIndexLoad, so code that only
        ' uses indexes 0 and 51 to 258 gets the same text from either loader.
        CTCIndex(51) = "D023N"
        CTCIndex(52) = "D025N"
        CTCIndex(53) = "D026N"
        CTCIndex(54) = "D031N"
        CTCIndex(55) = "D032N"
        CTCIndex(56) = "D036N"
        CTCIndex(57) = "D043N"
        CTCIndex(58) = "D047N"
        CTCIndex(59) = "D051N"
        CTCIndex(60) = "D053N"
        CTCIndex(61) = "D054N"
        CTCIndex(62) = "D065N"
        CTCIndex(63) = "D071N"
        CTCIndex(64) = "D072N"
        CTCIndex(65) = "D073N"
        CTCIndex(66) = "D074N"
        CTCIndex(67) = "D114N"
        CTCIndex(68) = "D115N"
        CTCIndex(69) = "D116N"
        CTCIndex(70) = "D122N"
        CTCIndex(71) = "D125N"
        CTCIndex(72) = "D131N"
        CTCIndex(73) = "D132N"
        CTCIndex(74) = "D134N"
        CTCIndex(75) = "D143N"
        CTCIndex(76) = "D145N"
        CTCIndex(77) = "D152N"
        CTCIndex(78) = "D155N"
        CTCIndex(79) = "D156N"
        CTCIndex(80) = "D162N"
        CTCIndex(81) = "D165N"
        CTCIndex(82) = "D172N"
        CTCIndex(83) = "D174N"
        CTCIndex(84) = "D205N"
        CTCIndex(85) = "D212N"
        CTCIndex(86) = "D223N"
        CTCIndex(87) = "D225N"
        CTCIndex(88) = "D226N"
        CTCIndex(89) = "D243N"
        CTCIndex(90) = "D244N"
        CTCIndex(91) = "D245N"
        CTCIndex(92) = "D246N"
        CTCIndex(93) = "D251N"
        CTCIndex(94) = "D252N"
        CTCIndex(95) = "D255N"
        CTCIndex(96) = "D261N"
        CTCIndex(97) = "D263N"
        CTCIndex(98) = "D265N"
        CTCIndex(99) = "D266N"
        CTCIndex(100) = "D271N"
        CTCIndex(101) = "D274N"
        CTCIndex(102) = "D306N"
        CTCIndex(103) = "D311N"
        CTCIndex(104) = "D315N"
        CTCIndex(105) = "D325N"
        CTCIndex(106) = "D331N"
        CTCIndex(107) = "D332N"
        CTCIndex(108) = "D343N"
        CTCIndex(109) = "D346N"
        CTCIndex(110) = "D351N"
        CTCIndex(111) = "D356N"
        CTCIndex(112) = "D364N"
        CTCIndex(113) = "D365N"
        CTCIndex(114) = "D371N"
        CTCIndex(115) = "D411N"
        CTCIndex(116) = "D412N"
        CTCIndex(117) = "D413N"
        CTCIndex(118) = "D423N"
        CTCIndex(119) = "D431N"
        CTCIndex(120) = "D432N"
        CTCIndex(121) = "D445N"
        CTCIndex(122) = "D446N"
        CTCIndex(123) = "D452N"
        CTCIndex(124) = "D454N"
        CTCIndex(125) = "D455N"
        CTCIndex(126) = "D462N"
        CTCIndex(127) = "D464N"
        CTCIndex(128) = "D465N"
        CTCIndex(129) = "D466N"
        CTCIndex(130) = "D503N"
        CTCIndex(131) = "D506N"
        CTCIndex(132) = "D516N"
        CTCIndex(133) = "D523N"
        CTCIndex(134) = "D526N"
        CTCIndex(135) = "D532N"
        CTCIndex(136) = "D546N"
        CTCIndex(137) = "D565N"
        CTCIndex(138) = "D606N"
        CTCIndex(139) = "D612N"
        CTCIndex(140) = "D624N"
        CTCIndex(141) = "D627N"
        CTCIndex(142) = "D631N"
        CTCIndex(143) = "D632N"
        CTCIndex(144) = "D654N"
        CTCIndex(145) = "D662N"
        CTCIndex(146) = "D664N"
        CTCIndex(147) = "D703N"
        CTCIndex(148) = "D712N"
        CTCIndex(149) = "D723N"
        CTCIndex(150) = "D731N"
        CTCIndex(151) = "D732N"
        CTCIndex(152) = "D734N"
        CTCIndex(153) = "D743N"
        CTCIndex(154) = "D754N"

        CTCIndex(155) = "D023I"
        CTCIndex(156) = "D025I"
        CTCIndex(157) = "D026I"
        CTCIndex(158) = "D031I"
        CTCIndex(159) = "D032I"
        CTCIndex(160) = "D036I"
        CTCIndex(161) = "D043I"
        CTCIndex(162) = "D047I"
        CTCIndex(163) = "D051I"
        CTCIndex(164) = "D053I"
        CTCIndex(165) = "D054I"
        CTCIndex(166) = "D065I"
        CTCIndex(167) = "D071I"
        CTCIndex(168) = "D072I"
        CTCIndex(169) = "D073I"
        CTCIndex(170) = "D074I"
        CTCIndex(171) = "D114I"
        CTCIndex(172) = "D115I"
        CTCIndex(173) = "D116I"
        CTCIndex(174) = "D122I"
        CTCIndex(175) = "D125I"
        CTCIndex(176) = "D131I"
        CTCIndex(177) = "D132I"
        CTCIndex(178) = "D134I"
        CTCIndex(179) = "D143I"
        CTCIndex(180) = "D145I"
        CTCIndex(181) = "D152I"
        CTCIndex(182) = "D155I"
        CTCIndex(183) = "D156I"
        CTCIndex(184) = "D162I"
        CTCIndex(185) = "D165I"
        CTCIndex(186) = "D172I"
        CTCIndex(187) = "D174I"
        CTCIndex(188) = "D205I"
        CTCIndex(189) = "D212I"
        CTCIndex(190) = "D223I"
        CTCIndex(191) = "D225I"
        CTCIndex(192) = "D226I"
        CTCIndex(193) = "D243I"
        CTCIndex(194) = "D244I"
        CTCIndex(195) = "D245I"
        CTCIndex(196) = "D246I"
        CTCIndex(197) = "D251I"
        CTCIndex(198) = "D252I"
        CTCIndex(199) = "D255I"
        CTCIndex(200) = "D261I"
        CTCIndex(201) = "D263I"
        CTCIndex(202) = "D265I"
        CTCIndex(203) = "D266I"
        CTCIndex(204) = "D271I"
        CTCIndex(205) = "D274I"
        CTCIndex(206) = "D306I"
        CTCIndex(207) = "D311I"
        CTCIndex(208) = "D315I"
        CTCIndex(209) = "D325I"
        CTCIndex(210) = "D331I"
        CTCIndex(211) = "D332I"
        CTCIndex(212) = "D343I"
        CTCIndex(213) = "D346I"
        CTCIndex(214) = "D351I"
        CTCIndex(215) = "D356I"
        CTCIndex(216) = "D364I"
        CTCIndex(217) = "D365I"
        CTCIndex(218) = "D371I"
        CTCIndex(219) = "D411I"
        CTCIndex(220) = "D412I"
        CTCIndex(221) = "D413I"
        CTCIndex(222) = "D423I"
        CTCIndex(223) = "D431I"
        CTCIndex(224) = "D432I"
        CTCIndex(225) = "D445I"
        CTCIndex(226) = "D446I"
        CTCIndex(227) = "D452I"
        CTCIndex(228) = "D454I"
        CTCIndex(229) = "D455I"
        CTCIndex(230) = "D462I"
        CTCIndex(231) = "D464I"
        CTCIndex(232) = "D465I"
        CTCIndex(233) = "D466I"
        CTCIndex(234) = "D503I"
        CTCIndex(235) = "D506I"
        CTCIndex(236) = "D516I"
        CTCIndex(237) = "D523I"
        CTCIndex(238) = "D526I"
        CTCIndex(239) = "D532I"
        CTCIndex(240) = "D546I"
        CTCIndex(241) = "D565I"
        CTCIndex(242) = "D606I"
        CTCIndex(243) = "D612I"
        CTCIndex(244) = "D624I"
        CTCIndex(245) = "D627I"
        CTCIndex(246) = "D631I"
        CTCIndex(247) = "D632I"
        CTCIndex(248) = "D654I"
        CTCIndex(249) = "D662I"
        CTCIndex(250) = "D664I"
        CTCIndex(251) = "D703I"
        CTCIndex(252) = "D712I"
        CTCIndex(253) = "D723I"
        CTCIndex(254) = "D731I"
        CTCIndex(255) = "D732I"
        CTCIndex(256) = "D734I"
        CTCIndex(257) = "D743I"
        CTCIndex(258) = "D754I"

    End Sub
    ''' <summary>
    ''' Fills RXTXIndex slots 0 to 24 with fixed text. Because the values are stored as strings
    ''' rather than numbers, trailing zeros such as the one in "446.19500" are kept exactly as
    ''' written.
    ''' </summary>
    Public Sub RxOrTX446()

        ' Slot 0 is an empty string, so an index of 0 maps to blank text rather than to a value.
        RXTXIndex(0) = ""
        ' Slots 1 to 16 rise in equal steps of 0.0125. For example, 446.00625 plus 0.0125 gives
        ' 446.01875 in slot 2, and so on up to 446.19375 in slot 16.
        RXTXIndex(1) = "446.00625"
        RXTXIndex(2) = "446.01875"
        RXTXIndex(3) = "446.03125"
        RXTXIndex(4) = "446.04375"
        RXTXIndex(5) = "446.05625"
        RXTXIndex(6) = "446.06875"
        RXTXIndex(7) = "446.08125"
        RXTXIndex(8) = "446.09375"
        RXTXIndex(9) = "446.10625"
        RXTXIndex(10) = "446.11875"
        RXTXIndex(11) = "446.13125"
        RXTXIndex(12) = "446.14375"
        RXTXIndex(13) = "446.15625"
        RXTXIndex(14) = "446.16875"
        RXTXIndex(15) = "446.18125"
        RXTXIndex(16) = "446.19375"
        RXTXIndex(17) = "446.19500"

        ' Slots 17 to 24 do not follow the step pattern and are not in ascending order, so code
        ' that looks up values here must use the exact index and cannot rely on ordering.
        RXTXIndex(18) = "446.17500"
        RXTXIndex(19) = "446.15500"
        RXTXIndex(20) = "446.13500"
        RXTXIndex(21) = "446.11500"
        RXTXIndex(22) = "446.16500"
        RXTXIndex(23) = "446.18500"
        RXTXIndex(24) = "446.14500"

    End Sub
    ''' <summary>
    ''' Fills RXTXZA721Index slots 0 to 13. Slot 0 is empty, slots 1 to 8 hold "1" to "8", and slots
    ''' 9 to 13 hold "1a" to "5a", so slot n + 8 carries the suffixed form of slot n for n from 1 to
    ''' 5.
    ''' </summary>
    Public Sub RxOrTXZA721Mhz()
        ' As in RxOrTX446, index 0 yields an empty string rather than a label.
        RXTXZA721Index(0) = ""
        RXTXZA721Index(1) = "1"
        RXTXZA721Index(2) = "2"
        RXTXZA721Index(3) = "3"
        RXTXZA721Index(4) = "4"
        RXTXZA721Index(5) = "5"
        RXTXZA721Index(6) = "6"
        RXTXZA721Index(7) = "7"
        RXTXZA721Index(8) = "8"

        ' The suffixed entries repeat only the first five labels, so "1" pairs with "1a" at slot 9
        ' and "5" pairs with "5a" at slot 13.
        RXTXZA721Index(9) = "1a"
        RXTXZA721Index(10) = "2a"
        RXTXZA721Index(11) = "3a"
        RXTXZA721Index(12) = "4a"
        RXTXZA721Index(13) = "5a"

    End Sub
    ''' <summary>
    ''' Waits without blocking the UI thread by spinning on the clock and pumping messages. Interval
    ''' has no As clause, so it is Object-typed, and its multiplication is resolved at run time.
    ''' </summary>
    Public Sub Sleep(ByVal Interval)
        Dim StartTime As DateTime
        StartTime = DateTime.Now
        ' A DateTime tick is 100 nanoseconds, so 10,000 ticks make one millisecond and Interval is
        ' a count of milliseconds. For example, Sleep(50) waits 500,000 ticks, which is 50 ms.
        Dim WaitTicks As Long = Interval * 10000
        ' Ticks from DateTime.Now are compared with the start time on each pass, so the loop ends
        ' on the first check at or after the deadline. The actual wait is therefore at least
        ' Interval and can run slightly longer.
        While DateTime.Now.Ticks - StartTime.Ticks < WaitTicks
            ' DoEvents lets queued window messages, such as clicks and repaints, run during the
            ' wait, so other event handlers can execute and change this module's shared state
            ' before Sleep returns.
            Application.DoEvents()
        End While
    End Sub
    ''' <summary>
    ''' Fills and shows the shared Form6 as a modal dialog, blocking until it is closed. A = 0 shows
    ''' only Button2 and A = 1 relabels and shows three buttons; any other A shows nothing.
    ''' </summary>
    Public Sub FormMsgBox(ByVal A As Integer, ByVal str As String)
        ' Form6 is used through its shared default instance, so every property set here stays set
        ' for the next call. Each branch therefore sets visibility for all three buttons, so no
        ' earlier call's layout leaks through.
        If A = 0 Then
            Form6.Text = "ZA-723"
            ' Button texts come from LangStr by number, so the visible wording depends on that
            ' lookup and not on this method.
            Form6.Button2.Text = LangStr(1001)
            Form6.Label1.Text = str
            Form6.Label1.Visible = True
            Form6.Button3.Enabled = True
            Form6.Button1.Visible = False
            Form6.Button2.Visible = True
            Form6.Button3.Visible = False
            Form6.ShowDialog()
        ElseIf A = 1 Then

            ' This branch does not set Label1.Visible or Button3.Enabled, so both keep whatever
            ' value an earlier call or other code left on the shared Form6.
            Form6.Text = "ZA-723"
            Form6.Button3.Text = LangStr(1409)
            Form6.Button2.Text = LangStr(1002)
            Form6.Button1.Text = LangStr(1410)
            Form6.Label1.Text = str
            Form6.Button1.Visible = True
            Form6.Button2.Visible = True
            Form6.Button3.Visible = True
            Form6.ShowDialog()
        ElseIf A = 2 Then

        End If

    End Sub
    ''' <summary>
    ''' Shows the shared Form7 instance modally with the given message, only when A = 0; any other A
    ''' returns at once without showing anything. Because Form7 is a shared instance, its title and
    ''' label keep the last values set here.
    ''' </summary>
    Public Sub Form7MsgBox(ByVal A As Integer, ByVal str As String)
        If A = 0 Then
            Form7.Text = "GARTEVIK Freetalk"
            Form7.Label1.Text = str
            Form7.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' For 16 rows of ReadData, sets or clears the bit worth 8 in column 8 according to A and
    ''' leaves the other bits unchanged. A = 1 sets the bit, and A = 0 clears it.
    ''' </summary>
    Public Sub SaveData(ByVal A As Integer)
        Dim k As Integer
        ' Row 2 * (k + 1) + 6 simplifies to 2k + 8, so k from 0 to 15 visits the even rows 8, 10,
        ' and so on up to 38. Odd rows and rows outside that range are never touched.
        For k = 0 To 15
            ' Not 8 is the Integer -9, which has every bit set except the one worth 8, so the And
            ' clears only that bit. For example, 15 (0000 1111) becomes 7 (0000 0111), and CByte
            ' succeeds because the result stays between 0 and 255.
            ReadData(2 * (k + 1) + 6, 8) = CByte(ReadData(2 * (k + 1) + 6, 8) And (Not 8))
            ' After the clear, Or-ing 8 * A writes A into the bit worth 8: A = 1 turns 7 back into
            ' 15, and A = 0 leaves 7. A value of A outside 0 and 1 affects other bits instead. For
            ' example, A = 2 sets the bit worth 16, while A = 32 (giving 256) or any negative A
            ' makes the value fall outside 0 to 255, so CByte throws an OverflowException.
            ReadData(2 * (k + 1) + 6, 8) = CByte(ReadData(2 * (k + 1) + 6, 8) Or (8 * A))

        Next
    End Sub

End Module
