''' <summary>
''' Shows the title screen, plays a looping MIDI track and restores a saved game from text files. On
''' load it resets the level counters to 1, fills the shared Cname table, sets the link targets and
''' opens and starts the track through MCI. It stores the track length in midiLength so that
''' MidiTimer_Tick can restart the track at its end, and VisibleChanged runs that timer only while
''' this form is shown. Newgame hands control to Kuni. Loadgame reads dat.txt line by line in a
''' fixed order into shared variables and other forms' controls, closes the track and opens
''' MainForm.
''' </summary>
Public Class Title
    ''' <summary>
    ''' The path is built when the form instance is constructed, so FolderName must already hold the
    ''' media folder, ending in a separator, before Title is first created.
    ''' </summary>
    Dim FileName As String = FolderName & "suiren.mid"
    ''' <summary>
    ''' Gets the title screen ready: resets the levels, fills the name table, sets the link targets
    ''' and starts the music. The order matters because the MCI alias MySound must be open before
    ''' its length is read and before play is sent.
    ''' </summary>
    Private Sub Title_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim SendStr As String

        ' These start values of 1 are what a new game uses. Loadgame_Click later overwrites every
        ' one of them from dat.txt.
        TSaisin = 1
        Saisin = 1
        SyukuLV = 1
        KouteiLV = 1
        BuenLV = 1
        MaenLV = 1
        MomeiLV = 1
        BukenLV = 1
        MakenLV = 1
        ImuLV = 1

        ' Fills Cname before anything else, so the table is ready for whichever form comes next.
        Call RegendName()
        ' Each link spans the whole label text, from 0 to Text.Length, so a click anywhere on the
        ' label hits it. The third argument becomes Link.LinkData, which G2midi_LinkClicked passes
        ' to the shell.
        G2midi.Links.Add(0, G2midi.Text.Length, "http://midi.example/")
        Matti.Links.Add(0, Matti.Text.Length, "http://sound.example/m2/index.html")
        Oura.Links.Add(0, Oura.Text.Length, "www.names.example/europe/")
        Torbeto.Links.Add(0, Torbeto.Text.Length, "http://author.example/")
        ' The path is wrapped in quotes so that a FileName containing spaces still reaches MCI as
        ' one argument. The alias lets every later command in this form, including the timer's,
        ' refer to the device as MySound.
        SendStr = String.Format("open ""{0}"" alias MySound", _
                                  FileName)
        ' An empty return buffer with length 0 tells MCI that no reply text is wanted.
        Call mciSendString(SendStr, "", 0, 0)

        SendStr = "status MySound length"
        ' MCI writes the length as text into Buffer, in the device's current time format.
        ' Len(Buffer) gives the room it may fill, so Buffer must already be sized before this
        ' call.
        Call mciSendString(SendStr, Buffer, Len(Buffer), 0)
        ' Val reads only the leading number and stops at the padding or terminator. A reply that
        ' does not start with a digit gives 0. MidiTimer_Tick compares positions against this
        ' value.
        midiLength = Val(Buffer)

        ' Without the MCI wait flag, play returns at once and the track keeps sounding in the
        ' background while the form loads.
        SendStr = "play MySound"
        Call mciSendString(SendStr, "", 0, 0)

    End Sub

    ''' <summary>
    ''' Fills the shared Cname array by fixed index. Indices 0 to 489 and 500 to 999 are assigned.
    ''' This method leaves 490 to 499 untouched. Several strings appear at more than one index, so
    ''' code that looks a name up must go by index and not by text.
    ''' </summary>
    Private Sub RegendName()
        ' Index 0 is filled like every other slot. The callers decide whether slot 0 is used.
        Cname(0) = "刘表"
        Cname(1) = "张济"
        Cname(2) = "娄圭"
        Cname(3) = "波才"
        Cname(4) = "丁原"
        Cname(5) = "淳于琼"
        Cname(6) = "龚都"
        Cname(7) = "袁绍"
        Cname(8) = "华佗"
        Cname(9) = "魏攸"
        Cname(10) = "董旻"
        Cname(11) = "刘虞"
        Cname(12) = "韩当"
        Cname(13) = "潘凤"
        Cname(14) = "郝萌"
        Cname(15) = "桓阶"
        Cname(16) = "邓茂"
        Cname(17) = "胡轸"
        Cname(18) = "何氏"
        Cname(19) = "程普"
        Cname(20) = "韩忠"
        Cname(21) = "公孙度"
        Cname(22) = "马良之父"
        Cname(23) = "何真"
        Cname(24) = "糜竺之父"
        Cname(25) = "民"
        Cname(26) = "立花宗茂"
        Cname(27) = "杜预"
        Cname(28) = "色部胜长"
        Cname(29) = "小野寺辉道"
        Cname(30) = "村上武吉"
        Cname(31) = "北条氏繁"
        Cname(32) = "尼子国久"
        Cname(33) = "柿崎景家"
        Cname(34) = "河东田清重"
        Cname(35) = "大田原资清"
        Cname(36) = "小笠原秀政"
        Cname(37) = "波多野宗高"
        Cname(38) = "孙桓之父"
        Cname(39) = "向朗之父"
        Cname(40) = "桥玄"
        Cname(41) = "岛津义久"
        Cname(42) = "尹默"
        Cname(43) = "王甫"
        Cname(44) = "张飞"
        Cname(45) = "张角之父"
        Cname(46) = "曹仁"
        Cname(47) = "杨怀"
        Cname(48) = "张郃"
        Cname(49) = "鲍叔牙"
        Cname(50) = "许褚"
        Cname(51) = "朱褒"
        Cname(52) = "秦朗"
        Cname(53) = "刘琮"
        Cname(54) = "竹中重治"
        Cname(55) = "卑衍"
        Cname(56) = "高顺"
        Cname(57) = "曹髦之父"
        Cname(58) = "真田幸隆"
        Cname(59) = "虞翻"
        Cname(60) = "陈纪"
        Cname(61) = "袁胤"
        Cname(62) = "阎圃"
        Cname(63) = "张允"
        Cname(64) = "王威"
        Cname(65) = "关羽"
        Cname(66) = "管亥"
        Cname(67) = "敌枪兵长"
        Cname(68) = "宇喜多忠家"
        Cname(69) = "松浦镇信"
        Cname(70) = "胁坂安元"
        Cname(71) = "籾井教业"
        Cname(72) = "一条房基"
        Cname(73) = "赤尾清纲"
        Cname(74) = "森田净云"
        Cname(75) = "松浦隆信"
        Cname(76) = "别所就治"
        Cname(77) = "高坂昌信"
        Cname(78) = "牛金"
        Cname(79) = "甘宁"
        Cname(80) = "曹休"
        Cname(81) = "南部晴政"
        Cname(82) = "曹休之父"
        Cname(83) = "简雍"
        Cname(84) = "李肃"
        Cname(85) = "阎象"
        Cname(86) = "乐就"
        Cname(87) = "樊能"
        Cname(88) = "曹昂"
        Cname(89) = "邢道荣"
        Cname(90) = "步骘"
        Cname(91) = "金祎"
        Cname(92) = "潘璋"
        Cname(93) = "樊氏"
        Cname(94) = "岛津义久"
        Cname(95) = "小早川隆景"
        Cname(96) = "岛津义弘"
        Cname(97) = "真田幸隆"
        Cname(98) = "斋藤义龙"
        Cname(99) = "武田信繁"
        Cname(100) = "织田信秀"
        Cname(101) = "毛利隆元"
        Cname(102) = "铃木重秀"
        Cname(103) = "片仓景纲"
        Cname(104) = "世良田元信"
        Cname(105) = "长尾政景"
        Cname(106) = "岛清兴"
        Cname(107) = "下间赖廉"
        Cname(108) = "前田利家"
        Cname(109) = "松平家光"
        Cname(110) = "三木直赖"
        Cname(111) = "北敥晴具"
        Cname(112) = "矢泽赖纲"
        Cname(113) = "竹中重治"
        Cname(114) = "相马盛胤"
        Cname(115) = "森兰丸"
        Cname(116) = "中条藤资"
        Cname(117) = "三木自纲"
        Cname(118) = "土持亲成"
        Cname(119) = "浅野幸长"
        Cname(120) = "竹中重门"
        Cname(121) = "秋山信友"
        Cname(122) = "锅岛胜茂"
        Cname(123) = "龙造寺胤信"
        Cname(124) = "赤井直正"
        Cname(125) = "石川利直"
        Cname(126) = "浅利则赖"
        Cname(127) = "久慈信枚"
        Cname(128) = "北条氏邦"
        Cname(129) = "武田胜赖"
        Cname(130) = "黑田孝高"
        Cname(131) = "孙鲁班"
        Cname(132) = "戴陵"
        Cname(133) = "关索"
        Cname(134) = "文钦"
        Cname(135) = "诸葛恪"
        Cname(136) = "毌丘俭父"
        Cname(137) = "公孙瓒父"
        Cname(138) = "凌操"
        Cname(139) = "清水宗治"
        Cname(140) = "吉弘鉴理"
        Cname(141) = "海北纲亲"
        Cname(142) = "吴国太"
        Cname(143) = "内藤昌豊"
        Cname(144) = "松永久秀"
        Cname(145) = "北条纲成"
        Cname(146) = "陶隆房"
        Cname(147) = "韩德"
        Cname(148) = "步练师"
        Cname(149) = "吴班"
        Cname(150) = "孟优"
        Cname(151) = "小幡景宪"
        Cname(152) = "佐竹义重"
        Cname(153) = "武田晴信"
        Cname(154) = "松平元信"
        Cname(155) = "今川氏亲"
        Cname(156) = "毛利元就"
        Cname(157) = "北条氏康"
        Cname(158) = "稻叶良通"
        Cname(159) = "蒋义渠"
        Cname(160) = "老六"
        Cname(161) = "袁绍之父"
        Cname(162) = "夏侯尚"
        Cname(163) = "筒井顺昭"
        Cname(164) = "张宝"
        Cname(165) = "岩城重隆"
        Cname(166) = "张苞"
        Cname(167) = "关兴"
        Cname(168) = "铃木重秀"
        Cname(169) = "辛毗之父"
        Cname(170) = "高定"
        Cname(171) = "陆绩"
        Cname(172) = "福原贞俊"
        Cname(173) = "纳富信景"
        Cname(174) = "忙牙长"
        Cname(175) = "大友义鉴"
        Cname(176) = "诸葛亮父"
        Cname(177) = "曹豹"
        Cname(178) = "萧何"
        Cname(179) = "姜维"
        Cname(180) = "津轻为信"
        Cname(181) = "陆逊"
        Cname(182) = "公孙渊"
        Cname(183) = "韩信"
        Cname(184) = "伊达政景"
        Cname(185) = "六角定赖"
        Cname(186) = "谭雄"
        Cname(187) = "兀突骨"
        Cname(188) = "土岐为赖"
        Cname(189) = "霍弋"
        Cname(190) = "伊达政宗"
        Cname(191) = "白起"
        Cname(192) = "八户政荣"
        Cname(193) = "志村光安"
        Cname(194) = "孙韶"
        Cname(195) = "夏侯渊"
        Cname(196) = "民"
        Cname(197) = "郝昭"
        Cname(198) = "上杉谦信"
        Cname(199) = "冯习"
        Cname(200) = "本愿寺莲如"
        Cname(201) = "岛津岁久"
        Cname(202) = "山县昌景"
        Cname(203) = "朱据"
        Cname(204) = "程银"
        Cname(205) = "大友宗麟"
        Cname(206) = "朱灵"
        Cname(207) = "蒲生定秀"
        Cname(208) = "司马炎"
        Cname(209) = "鲍隆"
        Cname(210) = "杨阜"
        Cname(211) = "藤堂高虎"
        Cname(212) = "阿会喃"
        Cname(213) = "伊达成实"
        Cname(214) = "朵思大王"
        Cname(215) = "土居宗珊"
        Cname(216) = "北条氏政"
        Cname(217) = "郭攸之"
        Cname(218) = "陈武"
        Cname(219) = "片仓重长"
        Cname(220) = "孙登"
        Cname(221) = "杨任"
        Cname(222) = "井伊直孝"
        Cname(223) = "岛津家久"
        Cname(224) = "横田高松"
        Cname(225) = "筒井顺庆"
        Cname(226) = "献帝"
        Cname(227) = "夏侯氏"
        Cname(228) = "周鲂"
        Cname(229) = "铃木重意"
        Cname(230) = "张悌"
        Cname(231) = "曹节"
        Cname(232) = "荀勖之父"
        Cname(233) = "杨仪"
        Cname(234) = "孙皎"
        Cname(235) = "曹真"
        Cname(236) = "佐竹义重"
        Cname(237) = "最上义光"
        Cname(238) = "孙綝之父"
        Cname(239) = "杜畿"
        Cname(240) = "孙翊"
        Cname(241) = "榊原康政"
        Cname(242) = "岛津义弘"
        Cname(243) = "陈群"
        Cname(244) = "成富茂安"
        Cname(245) = "徐晃"
        Cname(246) = "吴起"
        Cname(247) = "片仓喜多"
        Cname(248) = "带来洞主"
        Cname(249) = "陈应"
        Cname(250) = "雍闿"
        Cname(251) = "大关高增"
        Cname(252) = "丹羽长秀"
        Cname(253) = "佐竹义昭"
        Cname(254) = "袁胤之父"
        Cname(255) = "杨松之父"
        Cname(256) = "锅岛直茂"
        Cname(257) = "真田昌幸"
        Cname(258) = "杉兴运"
        Cname(259) = "岛津忠恒"
        Cname(260) = "相马义胤"
        Cname(261) = "夏侯霸"
        Cname(262) = "辛评"
        Cname(263) = "申耽之父"
        Cname(264) = "夏侯恩"
        Cname(265) = "户川秀安"
        Cname(266) = "徐荣"
        Cname(267) = "陈横"
        Cname(268) = "韩遂"
        Cname(269) = "山本勘助"
        Cname(270) = "桥蕤"
        Cname(271) = "严白虎"
        Cname(272) = "何进"
        Cname(273) = "王允"
        Cname(274) = "皇甫嵩"
        Cname(275) = "逢纪"
        Cname(276) = "张杨"
        Cname(277) = "孙仲"
        Cname(278) = "眭固"
        Cname(279) = "董承"
        Cname(280) = "严颜"
        Cname(281) = "毛利元就"
        Cname(282) = "邹丹"
        Cname(283) = "毛玠"
        Cname(284) = "韩胤"
        Cname(285) = "华雄"
        Cname(286) = "纪灵"
        Cname(287) = "蒯良"
        Cname(288) = "金旋"
        Cname(289) = "郭汜"
        Cname(290) = "郭图"
        Cname(291) = "刘辟"
        Cname(292) = "斋藤道三"
        Cname(293) = "曲义"
        Cname(294) = "张邈"
        Cname(295) = "单经"
        Cname(296) = "吕岱"
        Cname(297) = "朱俊"
        Cname(298) = "敌骑兵长"
        Cname(299) = "陈兰"
        Cname(300) = "董卓"
        Cname(301) = "马岱之父"
        Cname(302) = "刘岱之父"
        Cname(303) = "糜竺"
        Cname(304) = "丁奉之父"
        Cname(305) = "卢植"
        Cname(306) = "刘谌"
        Cname(307) = "色部胜长"
        Cname(308) = "铃木重兼"
        Cname(309) = "角隈石宗"
        Cname(310) = "佐々成政"
        Cname(311) = "築田晴助"
        Cname(312) = "钟会"
        Cname(313) = "相良晴广"
        Cname(314) = "石川信直"
        Cname(315) = "天野隆重"
        Cname(316) = "波多野宗高"
        Cname(317) = "吉川元长"
        Cname(318) = "司马懿父"
        Cname(319) = "夏侯渊父"
        Cname(320) = "向宠之父"
        Cname(321) = "吴国之父"
        Cname(322) = "阚泽"
        Cname(323) = "孙权"
        Cname(324) = "传令"
        Cname(325) = "全琮"
        Cname(326) = "王异"
        Cname(327) = "嬴政"
        Cname(328) = "虞姬"
        Cname(329) = "孙氏"
        Cname(330) = "蔡琰"
        Cname(331) = "邹氏"
        Cname(332) = "祝融之父"
        Cname(333) = "左慈"
        Cname(334) = "北条氏康"
        Cname(335) = "徐邈"
        Cname(336) = "沙摩柯"
        Cname(337) = "张既之父"
        Cname(338) = "张鲁之父"
        Cname(339) = "蔡中"
        Cname(340) = "杨松"
        Cname(341) = "张辽"
        Cname(342) = "贺老六"
        Cname(343) = "曹纯"
        Cname(344) = "陈震"
        Cname(345) = "霍去病"
        Cname(346) = "严畯"
        Cname(347) = "张任"
        Cname(348) = "辛毗"
        Cname(349) = "王平"
        Cname(350) = "费祎"
        Cname(351) = "李异"
        Cname(352) = "蒋济"
        Cname(353) = "刘封"
        Cname(354) = "刘贤"
        Cname(355) = "马忠"
        Cname(356) = "申仪"
        Cname(357) = "朱褒"
        Cname(358) = "董允"
        Cname(359) = "杨锋"
        Cname(360) = "关平"
        Cname(361) = "黄月英"
        Cname(362) = "鄂焕"
        Cname(363) = "向宠"
        Cname(364) = "王双"
        Cname(365) = "伦直"
        Cname(366) = "曹冲"
        Cname(367) = "马遵"
        Cname(368) = "薛综"
        Cname(369) = "王朗"
        Cname(370) = "曹操之父"
        Cname(371) = "韩玄"
        Cname(372) = "刘馥"
        Cname(373) = "曹洪之父"
        Cname(374) = "侯成"
        Cname(375) = "柿崎景家"
        Cname(376) = "曹仁之父"
        Cname(377) = "兵士"
        Cname(378) = "曹真之父"
        Cname(379) = "周仓"
        Cname(380) = "蔡瑁之父"
        Cname(381) = "严纲"
        Cname(382) = "袁胤"
        Cname(383) = "荀彧"
        Cname(384) = "韩浩"
        Cname(385) = "胡车儿"
        Cname(386) = "张鲁"
        Cname(387) = "刘勋"
        Cname(388) = "刘氏"
        Cname(389) = "关羽"
        Cname(390) = "刘璋"
        Cname(391) = "田丰"
        Cname(392) = "长宗我部信亲"
        Cname(393) = "内藤兴盛"
        Cname(394) = "高览"
        Cname(395) = "崔琰之父"
        Cname(396) = "蔡氏"
        Cname(397) = "乐进"
        Cname(398) = "十河一存"
        Cname(399) = "三好清海"
        Cname(400) = "深水长智"
        Cname(401) = "愿证寺证惠"
        Cname(402) = "下间赖照"
        Cname(403) = "弗雷迪"
        Cname(404) = "糜芳"
        Cname(405) = "吕蒙"
        Cname(406) = "庞统"
        Cname(407) = "马休"
        Cname(408) = "费诗"
        Cname(409) = "王凌之父"
        Cname(410) = "小乔"
        Cname(411) = "高柔"
        Cname(412) = "顾雍"
        Cname(413) = "阎柔"
        Cname(414) = "蒋钦"
        Cname(415) = "王修"
        Cname(416) = "刘度"
        Cname(417) = "上杉景胜"
        Cname(418) = "诸葛诞"
        Cname(419) = "须田满亲"
        Cname(420) = "成田氏长"
        Cname(421) = "新发田重家"
        Cname(422) = "花房正幸"
        Cname(423) = "赤池长任"
        Cname(424) = "石田三成"
        Cname(425) = "本山茂宗"
        Cname(426) = "前田利常"
        Cname(427) = "敥山政繁"
        Cname(428) = "石田三成"
        Cname(429) = "本愿寺证如"
        Cname(430) = "俞涉"
        Cname(431) = "陈珪"
        Cname(432) = "李丰"
        Cname(433) = "樊能"
        Cname(434) = "荀攸"
        Cname(435) = "戏志才"
        Cname(436) = "李恢"
        Cname(437) = "诸葛瑾"
        Cname(438) = "王累"
        Cname(439) = "杨修"
        Cname(440) = "魏延"
        Cname(441) = "李严"
        Cname(442) = "蒋干"
        Cname(443) = "徐庶"
        Cname(444) = "武田信玄"
        Cname(445) = "苏飞"
        Cname(446) = "王凌"
        Cname(447) = "糜氏"
        Cname(448) = "武田信繁"
        Cname(449) = "孙瑜"
        Cname(450) = "温恢"
        Cname(451) = "贾逵"
        Cname(452) = "袁熙"
        Cname(453) = "法正"
        Cname(454) = "貂蝉"
        Cname(455) = "公孙续"
        Cname(456) = "贾华"
        Cname(457) = "冷苞"
        Cname(458) = "刘晔"
        Cname(459) = "马超"
        Cname(460) = "甘氏"
        Cname(461) = "陈矫"
        Cname(462) = "孙峻之父"
        Cname(463) = "卞喜"
        Cname(464) = "夏侯惇父"
        Cname(465) = "武官"
        Cname(466) = "吴懿"
        Cname(467) = "骑兵长"
        Cname(468) = "枪兵长"
        Cname(469) = "赵云"
        Cname(470) = "曹洪"
        Cname(471) = "王允之父"
        Cname(472) = "岛津家久"
        Cname(473) = "尼子晴久"
        Cname(474) = "最上义光"
        Cname(475) = "尼子经久"
        Cname(476) = "浅井亮政"
        Cname(477) = "里见义尧"
        Cname(478) = "佐竹义宣"
        Cname(479) = "毛利元春"
        Cname(480) = "今川义元"
        Cname(481) = "大友义镇"
        Cname(482) = "宇佐美定满"
        Cname(483) = "伊集院忠朗"
        Cname(484) = "芦名盛舜"
        Cname(485) = "柴田胜家"
        Cname(486) = "天童赖贞"
        Cname(487) = "甲斐亲直"
        Cname(488) = "三好长庆"
        Cname(489) = "久慈为信"
        ' The numbering jumps from 489 to 500 here, so whatever Cname holds at 490 to 499 comes
        ' from outside this method.
        Cname(500) = "黑田孝高"
        Cname(501) = "酒井忠次"
        Cname(502) = "泷川一益"
        Cname(503) = "岛津岁久"
        Cname(504) = "加藤清正"
        Cname(505) = "结城政胜"
        Cname(506) = "足利义辉"
        Cname(507) = "横山喜内"
        Cname(508) = "笕十藏"
        Cname(509) = "蜂须贺家政"
        Cname(510) = "沼田佑光"
        Cname(511) = "蛎崎庆广"
        Cname(512) = "山本晴幸"
        Cname(513) = "蒲池鉴盛"
        Cname(514) = "蛎崎季广"
        Cname(515) = "菅谷胜贞"
        Cname(516) = "黑川晴氏"
        Cname(517) = "中条藤资"
        Cname(518) = "酒井敏房"
        Cname(519) = "明石全登"
        Cname(520) = "大内义隆"
        Cname(521) = "别所长治"
        Cname(522) = "吉川广家"
        Cname(523) = "伊东佑兵"
        Cname(524) = "土居清良"
        Cname(525) = "小河信安"
        Cname(526) = "太田政景"
        Cname(527) = "下间仲孝"
        Cname(528) = "吉良亲贞"
        Cname(529) = "鬼庭纲元"
        Cname(530) = "相马显胤"
        Cname(531) = "北信爱"
        Cname(532) = "山田有荣"
        Cname(533) = "结城晴朝"
        Cname(534) = "长尾房长"
        Cname(535) = "海野六郎"
        Cname(536) = "池田辉政"
        Cname(537) = "天童赖长"
        Cname(538) = "织田信忠"
        Cname(539) = "柳生宗矩"
        Cname(540) = "毛利元清"
        Cname(541) = "吉田孝赖"
        Cname(542) = "本愿寺教如"
        Cname(543) = "安东舜季"
        Cname(544) = "北条氏邦"
        Cname(545) = "斋藤利三"
        Cname(546) = "孙桓"
        Cname(547) = "梁绪"
        Cname(548) = "夏侯楙"
        Cname(549) = "邓艾"
        Cname(550) = "黑田孝高"
        Cname(551) = "孙鲁班"
        Cname(552) = "谯周"
        Cname(553) = "夏侯威"
        Cname(554) = "曹叡"
        Cname(555) = "老翁"
        Cname(556) = "宦官"
        Cname(557) = "马腾之父"
        Cname(558) = "蒯良之父"
        Cname(559) = "兼平纲则"
        Cname(560) = "田村隆显"
        Cname(561) = "肝付兼续"
        Cname(562) = "安东尧季"
        Cname(563) = "运行种兼"
        Cname(564) = "雫石诠贞"
        Cname(565) = "七里赖周"
        Cname(566) = "平冈房实"
        Cname(567) = "天草时贞"
        Cname(568) = "臼杵鉴速"
        Cname(569) = "江户忠通"
        Cname(570) = "四釜隆秀"
        Cname(571) = "和田惟政"
        Cname(572) = "饭富虎昌"
        Cname(573) = "城井镇房"
        Cname(574) = "鸟屋尾满荣"
        Cname(575) = "毛利秀包"
        Cname(576) = "福岛正则"
        Cname(577) = "吉弘镇种"
        Cname(578) = "小西行长"
        Cname(579) = "井伊直政"
        Cname(580) = "岛津贵久"
        Cname(581) = "有马晴纯"
        Cname(582) = "细川藤孝"
        Cname(583) = "本愿寺显如"
        Cname(584) = "大谷吉继"
        Cname(585) = "结城政朝"
        Cname(586) = "香宗我部亲泰"
        Cname(587) = "傅士仁"
        Cname(588) = "蒙恬"
        Cname(589) = "吴兰"
        Cname(590) = "徐氏"
        Cname(591) = "赵累"
        Cname(592) = "马岱"
        Cname(593) = "田豫"
        Cname(594) = "成公英"
        Cname(595) = "岳飞"
        Cname(596) = "陈到"
        Cname(597) = "张松"
        Cname(598) = "王伉"
        Cname(599) = "文官"
        Cname(600) = "孙礼"
        Cname(601) = "司马孚"
        Cname(602) = "诸葛亮"
        Cname(603) = "张横"
        Cname(604) = "邓芝"
        Cname(605) = "诸葛均"
        Cname(606) = "何晏"
        Cname(607) = "马谡"
        Cname(608) = "凌统"
        Cname(609) = "刘繇"
        Cname(610) = "长尾虎"
        Cname(611) = "太田道灌"
        Cname(612) = "织田信长"
        Cname(613) = "真田昌幸"
        Cname(614) = "斋藤道三"
        Cname(615) = "长宗我部元亲"
        Cname(616) = "北条氏纲"
        Cname(617) = "北条早云"
        Cname(618) = "朝仓宗滴"
        Cname(619) = "周昕"
        Cname(620) = "焦触"
        Cname(621) = "木鹿大王"
        Cname(622) = "刘循"
        Cname(623) = "夏侯德"
        Cname(624) = "织田信长"
        Cname(625) = "颜良"
        Cname(626) = "黄忠"
        Cname(627) = "何仪"
        Cname(628) = "刘备"
        Cname(629) = "程昱"
        Cname(630) = "张角"
        Cname(631) = "张曼成"
        Cname(632) = "桥蕤"
        Cname(633) = "程远志"
        Cname(634) = "高升"
        Cname(635) = "马腾"
        Cname(636) = "李儒"
        Cname(637) = "韩馥"
        Cname(638) = "孔融"
        Cname(639) = "庞义"
        Cname(640) = "田楷"
        Cname(641) = "韩嵩"
        Cname(642) = "黄盖"
        Cname(643) = "杨奉"
        Cname(644) = "张纮"
        Cname(645) = "张梁"
        Cname(646) = "严政"
        Cname(647) = "张绣"
        Cname(648) = "沮授"
        Cname(649) = "董昭"
        Cname(650) = "张闿"
        Cname(651) = "袁术"
        Cname(652) = "祖茂"
        Cname(653) = "审配"
        Cname(654) = "张勋"
        Cname(655) = "张昭"
        Cname(656) = "赵弘"
        Cname(657) = "武安国"
        Cname(658) = "灵帝"
        Cname(659) = "董卓"
        Cname(660) = "孟获之父"
        Cname(661) = "陆凯之父"
        Cname(662) = "刘瑰"
        Cname(663) = "文丑"
        Cname(664) = "王元姬"
        Cname(665) = "贾充"
        Cname(666) = "佐野房纲"
        Cname(667) = "文鸯"
        Cname(668) = "宫本武藏"
        Cname(669) = "片仓重长"
        Cname(670) = "真田幸村"
        Cname(671) = "陆抗"
        Cname(672) = "周旨"
        Cname(673) = "加藤清正"
        Cname(674) = "小野寺辉道"
        Cname(675) = "长船贞亲"
        Cname(676) = "梅津宪忠"
        Cname(677) = "百地三太夫"
        Cname(678) = "岛津忠恒"
        Cname(679) = "户泽政盛"
        Cname(680) = "氏家守栋"
        Cname(681) = "弘中隆兼"
        Cname(682) = "平手政秀"
        Cname(683) = "周泰"
        Cname(684) = "孙坚之父"
        Cname(685) = "夏侯尚父"
        Cname(686) = "向朗之父"
        Cname(687) = "董袭"
        Cname(688) = "甄氏"
        Cname(689) = "王昶"
        Cname(690) = "羽柴秀吉"
        Cname(691) = "申耽"
        Cname(692) = "太史慈"
        Cname(693) = "邹氏"
        Cname(694) = "张绣之父"
        Cname(695) = "周昕之父"
        Cname(696) = "臧霸"
        Cname(697) = "高沛"
        Cname(698) = "范增"
        Cname(699) = "今川义元"
        Cname(700) = "向朗"
        Cname(701) = "孙干"
        Cname(702) = "马玩"
        Cname(703) = "张温"
        Cname(704) = "邓贤"
        Cname(705) = "郭淮"
        Cname(706) = "马良"
        Cname(707) = "张翼"
        Cname(708) = "祝融"
        Cname(709) = "岛左近"
        Cname(710) = "辛宪英"
        Cname(711) = "费耀"
        Cname(712) = "金环三结"
        Cname(713) = "王肃"
        Cname(714) = "孟获"
        Cname(715) = "曹丕"
        Cname(716) = "曹植"
        Cname(717) = "朱治"
        Cname(718) = "伊籍"
        Cname(719) = "曹性"
        Cname(720) = "周昂"
        Cname(721) = "王门"
        Cname(722) = "笮融"
        Cname(723) = "兵士"
        Cname(724) = "立花道雪"
        Cname(725) = "上泉信纲"
        Cname(726) = "牛辅"
        Cname(727) = "吕威璜"
        Cname(728) = "荀谌"
        Cname(729) = "魏续"
        Cname(730) = "吕旷"
        Cname(731) = "毛利胜永"
        Cname(732) = "石川数正"
        Cname(733) = "村上国清"
        Cname(734) = "细川元常"
        Cname(735) = "吉弘统增"
        Cname(736) = "新发田长敦"
        Cname(737) = "粟屋胜久"
        Cname(738) = "梁兴"
        Cname(739) = "吕范"
        Cname(740) = "孙震之父"
        Cname(741) = "张卫"
        Cname(742) = "柳生宗严"
        Cname(743) = "柴田胜家"
        Cname(744) = "吕虔"
        Cname(745) = "刘琦"
        Cname(746) = "刘蚣"
        Cname(747) = "童子"
        Cname(748) = "乐毅"
        Cname(749) = "李通"
        Cname(750) = "孙秀之父"
        Cname(751) = "孙歆之父"
        Cname(752) = "王浚"
        Cname(753) = "夏侯惠"
        Cname(754) = "夏侯和"
        Cname(755) = "刘禅"
        Cname(756) = "福岛正则"
        Cname(757) = "武田盛信"
        Cname(758) = "伊达辉宗"
        Cname(759) = "陈泰"
        Cname(760) = "夏侯玄"
        Cname(761) = "司马昭"
        Cname(762) = "新纳忠元"
        Cname(763) = "种子岛时尧"
        Cname(764) = "夏侯令女"
        Cname(765) = "神保长职"
        Cname(766) = "氏家定直"
        Cname(767) = "里见义弘"
        Cname(768) = "司马师"
        Cname(769) = "雷薄"
        Cname(770) = "关靖"
        Cname(771) = "华歆"
        Cname(772) = "蒯越"
        Cname(773) = "张让"
        Cname(774) = "公孙范"
        Cname(775) = "韩暹"
        Cname(776) = "孙策"
        Cname(777) = "潘浚"
        Cname(778) = "公孙康"
        Cname(779) = "孟达"
        Cname(780) = "司马徽"
        Cname(781) = "鲁肃"
        Cname(782) = "周瑜"
        Cname(783) = "雷铜"
        Cname(784) = "侯选"
        Cname(785) = "杨秋"
        Cname(786) = "杨昂"
        Cname(787) = "少帝"
        Cname(788) = "王凌"
        Cname(789) = "李典"
        Cname(790) = "公孙恭"
        Cname(791) = "文聘"
        Cname(792) = "霍峻"
        Cname(793) = "巩志"
        Cname(794) = "朱桓"
        Cname(795) = "徐盛"
        Cname(796) = "王粲"
        Cname(797) = "秋山信友"
        Cname(798) = "大乔"
        Cname(799) = "泷川一益"
        Cname(800) = "贾华"
        Cname(801) = "陈登"
        Cname(802) = "堀秀政"
        Cname(803) = "锅岛直茂"
        Cname(804) = "村上义清"
        Cname(805) = "本多忠胜"
        Cname(806) = "斋藤朝信"
        Cname(807) = "龙造寺家兼"
        Cname(808) = "芦名盛氏"
        Cname(809) = "真田信幸"
        Cname(810) = "长尾为景"
        Cname(811) = "相良义阳"
        Cname(812) = "朝仓孝景"
        Cname(813) = "细川忠兴"
        Cname(814) = "饭富昌景"
        Cname(815) = "长野业正"
        Cname(816) = "神代胜利"
        Cname(817) = "犬童赖安"
        Cname(818) = "伊达晴宗"
        Cname(819) = "直江景纲"
        Cname(820) = "伊达稙宗"
        Cname(821) = "川上久朗"
        Cname(822) = "西圆寺实充"
        Cname(823) = "松平信康"
        Cname(824) = "芳贺高定"
        Cname(825) = "须田长义"
        Cname(826) = "冈利胜"
        Cname(827) = "毌丘俭"
        Cname(828) = "浅井长政"
        Cname(829) = "本多忠胜"
        Cname(830) = "杨祚"
        Cname(831) = "关银屏"
        Cname(832) = "孙鲁育"
        Cname(833) = "老妇"
        Cname(834) = "高干之父"
        Cname(835) = "公孙范父"
        Cname(836) = "弓兵长"
        Cname(837) = "吕旷之父"
        Cname(838) = "陆逊之父"
        Cname(839) = "清水宗治"
        Cname(840) = "吉川经世"
        Cname(841) = "里见义赖"
        Cname(842) = "三好长逸"
        Cname(843) = "松平广忠"
        Cname(844) = "九鬼嘉隆"
        Cname(845) = "荒木村重"
        Cname(846) = "安宅冬康"
        Cname(847) = "严白虎父"
        Cname(848) = "荀彧之父"
        Cname(849) = "吉弘统虎"
        Cname(850) = "太田资正"
        Cname(851) = "高坂昌信"
        Cname(852) = "波多野稙通"
        Cname(853) = "木下秀长"
        Cname(854) = "安东爱季"
        Cname(855) = "长宗我部国亲"
        Cname(856) = "蒲生氏乡"
        Cname(857) = "小山田信有"
        Cname(858) = "板垣信方"
        Cname(859) = "户泽盛安"
        Cname(860) = "樋口兼续"
        Cname(861) = "太原雪斋"
        Cname(862) = "三好义贤"
        Cname(863) = "宇喜多直家"
        Cname(864) = "户次鉴连"
        Cname(865) = "长尾显景"
        Cname(866) = "岛津日新斋"
        Cname(867) = "愿证寺莲淳"
        Cname(868) = "甘利虎泰"
        Cname(869) = "冷泉隆豊"
        Cname(870) = "王翦"
        Cname(871) = "孙膑"
        Cname(872) = "庞德"
        Cname(873) = "项籍"
        Cname(874) = "斋藤朝信"
        Cname(875) = "朱然"
        Cname(876) = "袁谭"
        Cname(877) = "司马朗"
        Cname(878) = "吕尚"
        Cname(879) = "胡班"
        Cname(880) = "司马懿"
        Cname(881) = "袁尚"
        Cname(882) = "马铁"
        Cname(883) = "明智光秀"
        Cname(884) = "丹羽长秀"
        Cname(885) = "曹彰"
        Cname(886) = "丁奉"
        Cname(887) = "满宠"
        Cname(888) = "张良"
        Cname(889) = "杨柏"
        Cname(890) = "张既"
        Cname(891) = "前田庆次"
        Cname(892) = "前田利家"
        Cname(893) = "张春华"
        Cname(894) = "高翔"
        Cname(895) = "吕凯"
        Cname(896) = "尹赏"
        Cname(897) = "马场信房"
        Cname(898) = "木下秀吉"
        Cname(899) = "明智光秀"
        Cname(900) = "伊达政宗"
        Cname(901) = "典韦"
        Cname(902) = "陈琳"
        Cname(903) = "蔡瑁"
        Cname(904) = "公孙越"
        Cname(905) = "长尾景虎"
        Cname(906) = "卞氏"
        Cname(907) = "杨丑"
        Cname(908) = "吴景"
        Cname(909) = "阎行"
        Cname(910) = "秦宓"
        Cname(911) = "夏侯惇"
        Cname(912) = "贾诩"
        Cname(913) = "吕布"
        Cname(914) = "孙坚"
        Cname(915) = "陈宫"
        Cname(916) = "张燕"
        Cname(917) = "曹操"
        Cname(918) = "张英"
        Cname(919) = "黄祖"
        Cname(920) = "李傕"
        Cname(921) = "严兴"
        Cname(922) = "许攸"
        Cname(923) = "许贡"
        Cname(924) = "杨弘"
        Cname(925) = "许靖"
        Cname(926) = "钟繇"
        Cname(927) = "公孙瓒"
        Cname(928) = "陶谦"
        Cname(929) = "刘焉"
        Cname(930) = "羊祜"
        Cname(931) = "伊达成实"
        Cname(932) = "真田信幸"
        Cname(933) = "卫瓘"
        Cname(934) = "傅佥"
        Cname(935) = "土居清宗"
        Cname(936) = "伊集院忠栋"
        Cname(937) = "太田资显"
        Cname(938) = "高山重友"
        Cname(939) = "北条氏槼"
        Cname(940) = "近藤义武"
        Cname(941) = "孙韶之父"
        Cname(942) = "董荼那"
        Cname(943) = "蔡和"
        Cname(944) = "张济之父"
        Cname(945) = "黄权"
        Cname(946) = "刘巴"
        Cname(947) = "蒋琬"
        Cname(948) = "陈式"
        Cname(949) = "张嶷"
        Cname(950) = "敌弓兵长"
        Cname(951) = "松永久秀"
        Cname(952) = "岛津贵久"
        Cname(953) = "傅巽"
        Cname(954) = "孙静"
        Cname(955) = "吕翔"
        Cname(956) = "蔡和之父"
        Cname(957) = "董卓之父"
        Cname(958) = "宫部继润"
        Cname(959) = "秋月种实"
        Cname(960) = "石川高信"
        Cname(961) = "横濑成繁"
        Cname(962) = "田畴"
        Cname(963) = "裴元绍"
        Cname(964) = "梁习"
        Cname(965) = "赵范"
        Cname(966) = "孔丘"
        Cname(967) = "荀攸之父"
        Cname(968) = "成宜"
        Cname(969) = "董和"
        Cname(970) = "高干"
        Cname(971) = "片仓景纲"
        Cname(972) = "张氏"
        Cname(973) = "直江兼续"
        Cname(974) = "蒲生氏乡"
        Cname(975) = "穴山小助"
        Cname(976) = "朽木稙纲"
        Cname(977) = "由布惟信"
        Cname(978) = "鲑延秀纲"
        Cname(979) = "留守景宗"
        Cname(980) = "穆顺"
        Cname(981) = "立花　千代"
        Cname(982) = "宋宪"
        Cname(983) = "佐竹义久"
        Cname(984) = "武田胜赖"
        Cname(985) = "武田信虎"
        Cname(986) = "袁遗之父"
        Cname(987) = "郭嘉"
        Cname(988) = "管夷吾"
        Cname(989) = "真田幸村"
        Cname(990) = "蜂须贺正胜"
        Cname(991) = "问注所统景"
        Cname(992) = "韩玄之父"
        Cname(993) = "井伊直政"
        Cname(994) = "浅井长政"
        Cname(995) = "黑田长政"
        Cname(996) = "北条氏照"
        Cname(997) = "大道寺政繁"
        Cname(998) = "本庄繁长"
        Cname(999) = "于禁"
    End Sub

    ''' <summary>
    ''' One handler serves all four link labels. Each label's target comes from its own Links.Add
    ''' call in Title_Load, so a new link label only needs to be added to this Handles list and
    ''' given a Links.Add entry.
    ''' </summary>
    Private Sub G2midi_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles G2midi.LinkClicked, Matti.LinkClicked, Oura.LinkClicked, Torbeto.LinkClicked
        ' LinkData is typed Object and is converted to the String overload here. The shell then
        ' opens the target with its default handler. A target with no registered handler makes
        ' Process.Start throw.
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub

    ''' <summary>
    ''' Starts a new game. The level values reset in Title_Load are left as they are, and the
    ''' country screen Kuni takes over.
    ''' </summary>
    Private Sub Newgame_Click(sender As System.Object, e As System.EventArgs) Handles Newgame.Click
        ' Audio.Play is asynchronous, and it replaces any wave sound already playing through
        ' My.Computer.Audio.
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Kuni.Show()
        ' The location is set after Show so that the next screen sits where the title was.
        Kuni.Location = Me.Location
        ' Hiding the form raises VisibleChanged, which turns MidiTimer off, so the track is no
        ' longer restarted at its end.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' One hover handler serves both menu buttons. It highlights the button under the pointer and
    ''' plays a cue sound.
    ''' </summary>
    Private Sub Newgame_MouseEnter(sender As Object, e As System.EventArgs) Handles Newgame.MouseEnter, Loadgame.MouseEnter
        ' sender is typed Object, so BackColor is resolved at run time. This works only while late
        ' binding is allowed and the sender has a BackColor property.
        sender.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    ''' <summary>
    ''' Puts back the black background that Newgame_MouseEnter replaced with gray, for either
    ''' button.
    ''' </summary>
    Private Sub Loadgame_MouseLeave(sender As Object, e As EventArgs) Handles Newgame.MouseLeave, Loadgame.MouseLeave
        sender.backcolor = Color.Black
    End Sub

    ''' <summary>
    ''' Restores a saved game. Every value comes from its own line of dat.txt, read in one fixed
    ''' order. Inserting, removing or moving any read shifts every later value onto the wrong
    ''' variable. The file's layout and this sequence of ReadLine calls must change together.
    ''' </summary>
    Private Sub Loadgame_Click(sender As System.Object, e As System.EventArgs) Handles Loadgame.Click
        ' The save folder hangs off Application.StartupPath and not off FolderName. Only dat.txt
        ' is checked for existence here.
        If System.IO.File.Exists(Application.StartupPath & "\data\dat.txt") Then
            Dim dt As New System.IO.StreamReader(Application.StartupPath & "\data\dat.txt")

            MainForm.KuniL.Text = dt.ReadLine()
            BGMName = dt.ReadLine()
            TBGMName = dt.ReadLine()
            ' SyukuLV is read here, and the later CData loop uses it to decide how many person
            ' records to read. It must therefore stay ahead of that loop in the file order.
            SyukuLV = dt.ReadLine()
            KouteiLV = dt.ReadLine()
            BuenLV = dt.ReadLine()
            MaenLV = dt.ReadLine()
            MomeiLV = dt.ReadLine()
            BukenLV = dt.ReadLine()
            MakenLV = dt.ReadLine()
            ImuLV = dt.ReadLine()
            '作成場所
            For i As Integer = 0 To 7
                ' Eight lines, one for each Made slot 0 to 7.
                Made(i) = dt.ReadLine()
            Next
            '解放済みの爵位・功一覧
            For i As Integer = 0 To 15
                ' Sixteen lines fill GG 0 to 15.
                GG(i) = dt.ReadLine()
            Next
            '教職士
            For i As Integer = 0 To 6
                ' Seven lines fill KyosiN 0 to 6.
                KyosiN(i) = dt.ReadLine()
            Next
            '進行状況（人員輸送・勧誘
            For i As Integer = 0 To 4
                ' The five arrays are read interleaved, one index at a time. The file holds
                ' SinyuTan(0), UkeRyu(0), KinKanT(0), KangoTou(0), KinKyuT(0,0), then the same
                ' five for index 1, and so on: 25 lines in all.
                SinyuTan(i) = dt.ReadLine()
                UkeRyu(i) = dt.ReadLine()
                KinKanT(i) = dt.ReadLine()
                KangoTou(i) = dt.ReadLine
                ' Only column 0 of the two-dimensional KinKyuT is restored. Its other columns keep
                ' whatever they held before the load.
                KinKyuT(i, 0) = dt.ReadLine
            Next
            KinKan = dt.ReadLine
            KinKyu = dt.ReadLine

            '歴史ｲﾍﾞﾝﾄ種別『０無・１襲来・２敗戦』　発生日数
            '現在
            Saisin = dt.ReadLine
            '最新
            TSaisin = dt.ReadLine

            '資金
            Sikin = dt.ReadLine
            '歩兵、魔術兵　要望額     '国の力
            BusouhyouN = dt.ReadLine()
            ' The five report groups always come in the suffix order N, Y, R, S, M. Each group
            ' gives a Busouhyou line, then a Majyutuhyou line.
            MajyutuhyouN = dt.ReadLine()
            '歩兵、魔術兵　要望額     '偵察報告
            BusouhyouY = dt.ReadLine()
            MajyutuhyouY = dt.ReadLine()
            '歩兵、魔術兵　要望額     '兵力報告
            BusouhyouR = dt.ReadLine()
            MajyutuhyouR = dt.ReadLine()
            '歩兵、魔術兵　要望額     '視察報告
            BusouhyouS = dt.ReadLine()
            MajyutuhyouS = dt.ReadLine()
            '歩兵、魔術兵　要望額     '密偵報告
            BusouhyouM = dt.ReadLine()
            MajyutuhyouM = dt.ReadLine()
            '歩兵、魔術兵　要望額　有効性   
            YukoN = dt.ReadLine()
            ' The Yuko values then follow as five single lines, in the same N, Y, R, S, M order.
            YukoY = dt.ReadLine()
            YukoR = dt.ReadLine()
            YukoS = dt.ReadLine()
            YukoM = dt.ReadLine()


            '名声
            MeiseiN = dt.ReadLine()
            ' The five Meisei values follow, again in N, Y, R, S, M order.
            MeiseiY = dt.ReadLine()
            MeiseiR = dt.ReadLine()
            MeiseiS = dt.ReadLine()
            MeiseiM = dt.ReadLine()


            '各地情報   国力
            GakuhyouN = dt.ReadLine()
            ' Each suffix group here takes six lines: Gakuhyou, GKinri, GKinjitu, GMari, GMajitu,
            ' GTangaku. With five groups that makes 30 lines, in N, Y, R, S, M order.
            GKinriN = dt.ReadLine()
            GKinjituN = dt.ReadLine()
            GMariN = dt.ReadLine()
            GMajituN = dt.ReadLine()
            GTangakuN = dt.ReadLine()

            GakuhyouY = dt.ReadLine()
            GKinriY = dt.ReadLine()
            GKinjituY = dt.ReadLine()
            GMariY = dt.ReadLine()
            GMajituY = dt.ReadLine()
            GTangakuY = dt.ReadLine()

            GakuhyouR = dt.ReadLine()
            GKinriR = dt.ReadLine()
            GKinjituR = dt.ReadLine()
            GMariR = dt.ReadLine()
            GMajituR = dt.ReadLine()
            GTangakuR = dt.ReadLine()
            '視察報告
            GakuhyouS = dt.ReadLine()
            GKinriS = dt.ReadLine()
            GKinjituS = dt.ReadLine()
            GMariS = dt.ReadLine()
            GMajituS = dt.ReadLine()
            GTangakuS = dt.ReadLine()
            '密偵報告
            GakuhyouM = dt.ReadLine()
            GKinriM = dt.ReadLine()
            GKinjituM = dt.ReadLine()
            GMariM = dt.ReadLine()
            GMajituM = dt.ReadLine()
            GTangakuM = dt.ReadLine()

            '[ＰＴ編成]枠数
            For i As Integer = 0 To 4
                ' Each of the five PTData slots takes 39 consecutive lines: 14 settings, 13 party
                ' values and 12 PTSK entries. That is 195 lines, and all of a slot is read before
                ' the next slot starts.
                PTData(i).Kaiso = dt.ReadLine
                PTData(i).Siki = dt.ReadLine
                PTData(i).Act = dt.ReadLine
                PTData(i).Tankai = dt.ReadLine
                PTData(i).ZKaisyu = dt.ReadLine
                PTData(i).Mokuhyo = dt.ReadLine
                PTData(i).KSiki = dt.ReadLine
                PTData(i).HSiki = dt.ReadLine
                PTData(i).BackG = dt.ReadLine
                PTData(i).TyuuMa = dt.ReadLine
                PTData(i).KakuMa = dt.ReadLine
                PTData(i).Owarikai = dt.ReadLine
                PTData(i).HunouOut = dt.ReadLine
                PTData(i).JyuOut = dt.ReadLine
                'PTデータ
                PTData(i).GetSikin = dt.ReadLine
                PTData(i).GetBuhyou = dt.ReadLine
                PTData(i).GetMahyou = dt.ReadLine
                PTData(i).PTTan = dt.ReadLine
                PTData(i).PTSei = dt.ReadLine
                PTData(i).YuuH = dt.ReadLine
                PTData(i).KyuuH = dt.ReadLine
                PTData(i).Zenei1 = dt.ReadLine
                PTData(i).Zenei2 = dt.ReadLine
                PTData(i).Tyuei1 = dt.ReadLine
                PTData(i).Tyuei2 = dt.ReadLine
                PTData(i).Kouei1 = dt.ReadLine
                PTData(i).Kouei2 = dt.ReadLine
                'PT戦局編成
                PTData(i).PTSKKen = dt.ReadLine
                PTData(i).PTSKRen = dt.ReadLine
                PTData(i).PTSKTep = dt.ReadLine
                PTData(i).PTSKIssen = dt.ReadLine
                PTData(i).PTSKSino = dt.ReadLine
                PTData(i).PTSKSen = dt.ReadLine
                PTData(i).PTSKKaijyo = dt.ReadLine
                PTData(i).PTSKMaka = dt.ReadLine
                PTData(i).PTSKSeiti = dt.ReadLine
                PTData(i).PTSKMasyo = dt.ReadLine
                PTData(i).PTSKYuuhon = dt.ReadLine
                PTData(i).PTSKIryo = dt.ReadLine

            Next
            '人員データ
            For i As Integer = 0 To SyukuLV * 20
                ' The loop runs from 0 up to SyukuLV * 20, inclusive, with 48 lines per record.
                ' With SyukuLV = 1 it reads records 0 to 20, which is 21 records or 1008 lines.
                ' With SyukuLV = 2 it reads 41 records, or 1968 lines. A file written at another
                ' level makes every later read in this method fall out of step.
                CData(i).NO = dt.ReadLine
                CData(i).Name = dt.ReadLine()
                CData(i).Syuzoku = dt.ReadLine()
                CData(i).Seityo = dt.ReadLine
                CData(i).States = dt.ReadLine()
                CData(i).States2 = dt.ReadLine()
                CData(i).MentalH = dt.ReadLine()
                CData(i).KanKuni = dt.ReadLine()
                CData(i).KanKikan = dt.ReadLine()
                CData(i).KanTurn = dt.ReadLine()
                CData(i).RyuKuni = dt.ReadLine()
                CData(i).RyuKikan = dt.ReadLine()
                CData(i).Gakunen = dt.ReadLine()


                '基本能力
                CData(i).Kin = dt.ReadLine
                CData(i).Syun = dt.ReadLine
                CData(i).Syuu = dt.ReadLine
                CData(i).Ma = dt.ReadLine
                CData(i).Eisyo = dt.ReadLine
                CData(i).Sei = dt.ReadLine
                '成長
                CData(i).KinS = dt.ReadLine
                CData(i).SyunS = dt.ReadLine
                CData(i).SyuuS = dt.ReadLine
                CData(i).MaS = dt.ReadLine
                CData(i).EisyoS = dt.ReadLine
                CData(i).SeiS = dt.ReadLine
                '最大才能
                CData(i).Sainou = dt.ReadLine
                CData(i).SainouM = dt.ReadLine
                '習得技能
                CData(i).SK1 = dt.ReadLine
                CData(i).SK2 = dt.ReadLine
                CData(i).SK3 = dt.ReadLine
                'テーマ募集一覧　その他一覧　なし
                CData(i).Keireki = dt.ReadLine()
                CData(i).Kaisi = dt.ReadLine
                CData(i).Kaityo = dt.ReadLine
                'ゲーム部分
                CData(i).Banana = dt.ReadLine
                CData(i).Makura = dt.ReadLine
                CData(i).Bibiri = dt.ReadLine
                CData(i).Siken = dt.ReadLine
                'テーマ応募作品ID
                CData(i).Butai = dt.ReadLine
                CData(i).Matai = dt.ReadLine
                CData(i).Jitai = dt.ReadLine
                CData(i).Gakutai = dt.ReadLine
                CData(i).Taiketu = dt.ReadLine
                '功績
                CData(i).Touha = dt.ReadLine
                CData(i).Saisin = dt.ReadLine
                '獲得自己資金　なし
                '受講条件経験　　なし
                '受講条件属性　　なし

                CData(i).Jitudou = dt.ReadLine
                CData(i).Kyounen = dt.ReadLine
                CData(i).Kyuunen = dt.ReadLine
                CData(i).Yuunen = dt.ReadLine
            Next
            '戦局ターン
            For i As Integer = 0 To 1
                ' Two SPTData entries, four lines each.
                SPTData(i).Act = dt.ReadLine
                SPTData(i).PTM1 = dt.ReadLine
                SPTData(i).PTM2 = dt.ReadLine
                SPTData(i).JyuH = dt.ReadLine
            Next

            'セクション敵部隊
            For i As Integer = 0 To 5
                ' Six Edata entries of five lines each: HP, EXP, Kin, Tan, Ma.
                Edata(i).HP = dt.ReadLine
                Edata(i).EXP = dt.ReadLine
                Edata(i).Kin = dt.ReadLine
                Edata(i).Tan = dt.ReadLine
                Edata(i).Ma = dt.ReadLine
            Next

            ' Each line is converted from text to Boolean when it is assigned to Checked. The text
            ' must therefore be a form that conversion accepts, such as True or False.
            Enjyo.Nenjyo.Checked = dt.ReadLine
            Enjyo.Yenjyo.Checked = dt.ReadLine
            Enjyo.Renjyo.Checked = dt.ReadLine
            Enjyo.Senjyo.Checked = dt.ReadLine
            Enjyo.Menjyo.Checked = dt.ReadLine
            With MainForm
                ' The year and month labels on MainForm are set straight from the file text.
                .Nen.Text = dt.ReadLine
                .Tuki.Text = dt.ReadLine
            End With
            Subhensei.JyuC.Checked = dt.ReadLine
            With Kiroku
                ' Fourteen lines go into the Kiroku record labels, in this order. They are stored
                ' as text, exactly as written.
                .GetSyozoku.Text = dt.ReadLine
                .GetTotyu.Text = dt.ReadLine
                .GetNyugaku.Text = dt.ReadLine
                .Getsaisin.Text = dt.ReadLine
                .SaidaiSikin.Text = dt.ReadLine
                .SaidaiBuhyou.Text = dt.ReadLine
                .SaidaiMahyou.Text = dt.ReadLine
                .GetWins.Text = dt.ReadLine
                .TrapGet.Text = dt.ReadLine
                .KeiGet.Text = dt.ReadLine
                .JyuGet.Text = dt.ReadLine
                .HunoGet.Text = dt.ReadLine
                .SeiGet.Text = dt.ReadLine
                .ZGet.Text = dt.ReadLine
            End With

            'フェーズ
            For i As Integer = 0 To 4
                ' Five BTurn values close the file.
                BTurn(i) = dt.ReadLine
            Next

            ' The reader is closed before the five other files are opened, because ReadAllText
            ' opens each of those on its own.
            dt.Close()
            ' Each of these five files is read whole into one help label on danjyon. Unlike
            ' dat.txt, their existence is not checked first, so a missing one makes ReadAllText
            ' throw a FileNotFoundException.
            danjyon.Bu1helpS.Text = System.IO.File.ReadAllText(Application.StartupPath & "\data\dat1.txt")
            danjyon.Bu2helpS.Text = System.IO.File.ReadAllText(Application.StartupPath & "\data\dat2.txt")
            danjyon.Bu3helpS.Text = System.IO.File.ReadAllText(Application.StartupPath & "\data\dat3.txt")
            danjyon.Bu4helpS.Text = System.IO.File.ReadAllText(Application.StartupPath & "\data\dat4.txt")
            danjyon.Bu5helpS.Text = System.IO.File.ReadAllText(Application.StartupPath & "\data\dat5.txt")

            ' Runs only after CData has been filled, so the headcounts on MainForm match the
            ' records just loaded.
            Call JininCheck()

            Dim SendStr As String
            ' Closing the alias stops the title track and frees the device. A later open of
            ' MySound then starts from scratch.
            SendStr = "close MySound"
            Call mciSendString(SendStr, "", 0, 0)


            ' Switches screens the same way Newgame_Click does, but the target is MainForm.
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            MainForm.Show()
            MainForm.Location = Me.Location
            Me.Hide()
        Else
            ' Shown when dat.txt is absent. No state changes, and the title screen stays up.
            MsgBox("没有发现存档", , "没有保存的数据")
        End If
    End Sub

    ''' <summary>
    ''' Recounts the person slots into MainForm's labels. Each counter label is zeroed and then
    ''' incremented through Val on its own Text, so the labels themselves hold the running totals.
    ''' </summary>
    Sub JininCheck()
        ' The capacity is SyukuLV * 20, for example 40 at level 2.
        MainForm.WakuMax.Text = SyukuLV * 20
        ' These must be reset first because every count below adds onto whatever the label already
        ' shows.
        MainForm.Waku.Text = 0
        MainForm.Ninmu.Text = 0
        MainForm.Taiki.Text = 0
        MainForm.Gakusei.Text = 0
        MainForm.Ryugakutyu.Text = 0
        MainForm.Ukeire.Text = 0
        ' Counting starts at index 1, so record 0 is loaded from the file but never counted. The
        ' upper bound matches WakuMax.
        For i As Integer = 1 To SyukuLV * 20
            ' An empty Name marks a free slot. That slot counts toward nothing, not even Waku.
            If CData(i).Name <> "" Then
                MainForm.Waku.Text = Val(MainForm.Waku.Text) + 1
                ' A filled slot always adds 1 to Waku, then at most one state counter. Two states
                ' share Ninmu and two share Taiki, and the three year states all go to Gakusei. A
                ' state matching no case is counted in Waku only. For example, records with the
                ' states 教师, 二年生 and an unmatched state give Waku 3, Taiki 1, Gakusei 1.
                Select Case CData(i).States
                    Case "任务中", "看护派遣"
                        MainForm.Ninmu.Text = Val(MainForm.Ninmu.Text) + 1
                    Case "待机中", "教师"
                        MainForm.Taiki.Text = Val(MainForm.Taiki.Text) + 1
                    Case "一年生", "二年生", "三年生"
                        MainForm.Gakusei.Text = Val(MainForm.Gakusei.Text) + 1
                    Case "留学中"
                        MainForm.Ryugakutyu.Text = Val(MainForm.Ryugakutyu.Text) + 1
                    Case "受入留学"
                        MainForm.Ukeire.Text = Val(MainForm.Ukeire.Text) + 1
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loops the title track. On each tick it asks MCI for the current position and, when that
    ''' equals the stored length, rewinds and plays again.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick

        Dim CurPos As String
        Dim Scale As Double

        ' MCI writes the reply into this preallocated buffer. Len(CurPos), which is 255, tells it
        ' how much room there is.
        CurPos = New String(" "c, 255)
        Call mciSendString("status MySound position", CurPos, Len(CurPos), 0)

        ' Val takes the leading number and ignores the trailing padding. A reply that is not
        ' numeric gives 0.
        Scale = Val(CurPos)

        ' The test is exact equality, so a restart happens only on a tick where the reported
        ' position equals midiLength, in the same time format that Title_Load read it in.
        If Scale = midiLength Then
            ' Play on its own would carry on from the end position, so seeking to the start first
            ' is what makes the track begin again.
            Call mciSendString("seek MySound to start", "", 0, 0)
            Call mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' MidiTimer runs only while the title is visible. The Hide calls in Newgame_Click and
    ''' Loadgame_Click stop it, and showing this form again restarts it.
    ''' </summary>
    Private Sub Title_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
    End Sub
End Class
