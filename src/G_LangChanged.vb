''' <summary>
''' Switches the program's display language and relabels the main form A and its dialogs to match.
''' LangMenuItemClick stores the chosen index P in LSp and the flag in LangFlag. It then calls
''' LangChanged, which relabels the DTMF and channel dialogs first, then the main form and the
''' remaining dialogs. After that ReadToLoad runs and the two language menu check marks are set.
''' Each text comes from LS(key, LSp), so one key gives a different text per language index, and
''' many keys are reused across forms. Apart from one list that is rebuilt, combo box entries are
''' overwritten by position, so each list must already hold at least as many items as are assigned.
''' </summary>
Module G_LangChanged
    Public Sub LangMenuItemClick(ByVal P As Integer, ByVal BL As Boolean)
        ' Forminit is True only while the first grid cell is selected, and goes back to False
        ' before any language state changes, so code reading it sees True just for that selection.
        Forminit = True
        ' The selection happens only when the channel dialog is visible. It assumes the grid then
        ' holds at least one row, since Rows(0) is indexed directly.
        If AFCH.Visible = True Then
            AFCH.DGV.Rows(0).Cells(0).Selected = True
        End If
        Forminit = False
        ' LangFlag simply takes BL as passed; nothing in this module reads it back.
        LangFlag = BL
        ' This must be set before LangChanged runs, because every relabel routine reads it.
        LSp = P
        ' Relabeling comes before ReadToLoad, so ReadToLoad runs against controls that already
        ' carry the new language's texts and list entries.
        Call LangChanged()
        Call ReadToLoad()

        ' P picks the check marks: P = 1 checks the Chinese item and clears English, and P = 0
        ' does the reverse. Any other P leaves both check marks as they were, even though LSp has
        ' already taken that value and every label follows it.
        If P = 1 Then
            A.ENGMenuItem.Checked = False
            A.CHNMenuItem.Checked = True
        End If
        If P = 0 Then
            A.ENGMenuItem.Checked = True
            A.CHNMenuItem.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Relabels the DTMF dialog.
    ''' </summary>
    Public Sub LangChanged_DTMF()
        ' Headers are set through the Column0 and Column1 members rather than by index, so moving
        ' those columns within the grid does not change which header each one gets.
        With AFDTMF
            .Text = LS(1663, LSp)
            .GroupBox2.Text = LS(1664, LSp) '"解码"
            .Column0.HeaderText = LS(1665, LSp) 'CTC / DCS
            .Column1.HeaderText = LS(1666, LSp) '振幅键
            .LS1667.Text = LS(1667, LSp) '时间基数
            .LS1668.Text = LS(1668, LSp) '等待时间
            .LS1669.Text = LS(1669, LSp) '发送时间
            .GroupBox1.Text = LS(1670, LSp) '"译码"
            .PTTONSend.Text = LS(1671, LSp) 'PTTON
            .PTToffSend.Text = LS(1672, LSp)        'PTToff

        End With
    End Sub
    ''' <summary>
    ''' Relabels the channel dialog. Grid headers are set by column index, so indices 0 to 13 must
    ''' match the grid's column layout.
    ''' </summary>
    Public Sub LangChanged_CH()
        With AFCH
            ' Unlike the other headers, column 0 is fetched through LSS with the key alone; LSp is
            ' not passed to it.
            .DGV.Columns(0).HeaderText = LSS(1008)
            .DGV.Columns(1).HeaderText = LS(1009, LSp)
            .DGV.Columns(2).HeaderText = LS(1010, LSp)
            .DGV.Columns(3).HeaderText = LS(1011, LSp)
            .DGV.Columns(4).HeaderText = LS(1012, LSp)
            .DGV.Columns(5).HeaderText = LS(1013, LSp)
            .DGV.Columns(6).HeaderText = LS(1014, LSp)
            .DGV.Columns(7).HeaderText = LS(1015, LSp)
            .DGV.Columns(8).HeaderText = LS(1016, LSp)
            .DGV.Columns(9).HeaderText = LS(1017, LSp)
            .DGV.Columns(10).HeaderText = LS(1018, LSp)
            ' From column 11 on, the keys no longer follow the column index: columns 11, 12 and 13
            ' take 1021, 1319 and 1020. Moving a column therefore means moving its key as well,
            ' not just renumbering.
            .DGV.Columns(11).HeaderText = LS(1021, LSp)
            .DGV.Columns(12).HeaderText = LS(1319, LSp)
            .DGV.Columns(13).HeaderText = LS(1020, LSp)
            .Text = LS(1141, LSp)
            ' Only the first CTCDCS entry is relabeled, and later entries keep their current text.
            ' Key 1431 is also used for the three tone labels in AFTone.
            .CTCDCS.Items(0) = LS(1431, LSp)
        End With

    End Sub

    ''' <summary>
    ''' Applies LSp to the labelled controls in a fixed sequence: the DTMF and channel dialogs
    ''' first, then the main form, then the other dialogs. Each text is simply overwritten, so
    ''' calling it twice with the same LSp gives the same result.
    ''' </summary>
    Public Sub LangChanged()

        Call LangChanged_DTMF()
        Call LangChanged_CH()

        ' Inside this block, bare members belong to A. Lines that name another form, such as
        ' AFmodel, AFcom or AFabout, relabel that dialog even though they sit inside this block.
        With A
            .Text = LS(1662, LSp)

            .FileMenu.Text = LS(1101, LSp)
            .NewToolStripMenuItem.Text = LS(1102, LSp)          '"新建"
            .OpenToolStripMenuItem.Text = LS(1103, LSp)         '"打开"
            .SaveToolStripMenuItem.Text = LS(1104, LSp)         '"保存"
            .SaveAsToolStripMenuItem.Text = LS(1105, LSp)       '"另存为..."
            .ExitToolStripMenuItem.Text = LS(1108, LSp)         '"退出"

            .AboutMenu.Text = LS(1208, LSp)
            .EditMenu.Text = LS(1134, LSp)                      '"编辑"
            .CHinfoMenuItem.Text = LS(1152, LSp)                '"信息"(&I)
            .OFMenuItem.Text = LS(1153, LSp)                    '"偏移量"(&O)
            .DTMFMenuItem.Text = LS(1154, LSp)                  '"DTMF"(&D)

            .ProgramMenu.Text = LS(1109, LSp)
            .ReadMenuItem.Text = LS(1110, LSp)                  '"读取"(&R)
            .WriteMenuItem.Text = LS(1111, LSp)                 '"写入"(&W)
            .OTHMenu.Text = LS(1155, LSp)                       '"其他"
            .UartMenu.Text = LS(1156, LSp)                      '"串口"
            .LangMenu.Text = LS(1157, LSp)                      '"语言"
            .CHNMenuItem.Text = LS(1402, LSp)                   '"简体中文"
            .ENGMenuItem.Text = LS(1403, LSp)                   '"English"    
            ' ExitMenu shares key 1108 with ExitToolStripMenuItem, so both always show the same
            ' caption.
            .ExitMenu.Text = LS(1108, LSp)
            .NewToolStripButton.Text = LS(1201, LSp)
            .OpenToolStripButton.Text = LS(1202, LSp)
            .SaveToolStripButton.Text = LS(1203, LSp)
            .CHeditStripButton2.Text = LS(1138, LSp)            '"编辑"
            .ToolStripREAD.Text = LS(1204, LSp)                 '"读"
            .ToolStripWRITE.Text = LS(1205, LSp)                '"写"

            .SetupMenu.Text = LS(1112, LSp)                     '"配置"
            .ModelinfoMenuItem1.Text = LS(1130, LSp)            '"型号信息"

            AFmodel.LBmodel.Text = LS(1327, LSp)                '"型号:"
            AFmodel.LBFreq.Text = LS(1328, LSp)                 '"原封频率:"
            ' Keys 1001 and 1002 are the shared OK and cancel captions. AFcom, AFlang, AFRW and
            ' AFCHbatch reuse them, so changing either key changes every such button.
            AFmodel.BNok.Text = LS(1001, LSp)
            AFmodel.BNcancel.Text = LS(1002, LSp)
            .ComportMenuItem1.Text = LS(1113, LSp)              '"串口设置"

            AFcom.Text = LS(1211, LSp)
            AFcom.LBcomlist.Text = LS(1216, LSp)
            AFcom.BNok.Text = LS(1001, LSp)
            AFcom.BNrefind.Text = LS(1106, LSp)
            AFcom.BNcancel.Text = LS(1002, LSp)

            .LanguageMenuItem1.Text = LS(1114, LSp)             '"语言"

            ' The nested With makes bare members refer to AFlang until its End With, after which
            ' they refer to A again.
            With AFlang
                .Text = LS(1212, LSp)
                .LBlang.Text = LS(1223, LSp)
                .BNok.Text = LS(1001, LSp)
                .BNcancel.Text = LS(1002, LSp)
                ' LangSelect index 0 gets the 1402 label used by CHNMenuItem and index 1 the 1403
                ' label used by ENGMenuItem. LangMenuItemClick, by contrast, checks the Chinese
                ' item for P = 1, so any mapping from this list to P has to account for that.
                .LangSelect.Items(0) = LS(1402, LSp)
                .LangSelect.Items(1) = LS(1403, LSp)
            End With

            .ViewMenu.Text = LS(1118, LSp)
            .ToolBarToolStripMenuItem.Text = LS(1119, LSp)
            .StatusBarToolStripMenuItem.Text = LS(1120, LSp)

            .HelpMenu.Text = LS(1116, LSp)
            .HelptopicsMenuItem.Text = LS(1117, LSp)
            .AboutMenuItem.Text = LS(1115, LSp)

            AFabout.LB1.Text = LS(1121, LSp)                    '"设计者:"
            AFabout.LB2.Text = LS(1122, LSp)                    '"功能:"
            AFabout.LB3.Text = LS(1123, LSp)                    '"更新记录:"
            AFabout.LB4.Text = LS(1124, LSp)                    '"V1:2017-12-20"
            AFabout.LB5.Text = LS(1125, LSp)                    '"V2:2018-02-01"
            AFabout.LB6.Text = LS(1126, LSp)                    '"V3:2018-02-14"
            ' The three text lines are joined with Chr(13) alone, a carriage return without a line
            ' feed.
            AFabout.TextBox1.Text = LS(1127, LSp) & Chr(13) & LS(1128, LSp) & Chr(13) & LS(1129, LSp)

            'INFO01=操作
            'INFO02=COM1串口 已连接
            'INFO03=COM1串口 未连接或被占用。请检查!
            'INFO04=写通道 返回状态
            'INFO05=写入
            'INFO06=TXDT28-40U 0123456789
            .TSS1.Text = LS(1633, LSp)          '"INFO01=操作
            ' The status panel keys do not follow panel order: TSS11 takes 1632, while TSS1, TSS4
            ' and TSS6 take 1633 to 1635.
            .TSS4.Text = LS(1634, LSp)              '"INFO02=COM1串口 已连接
            .TSS6.Text = LS(1635, LSp)          '"INFO03=COM1串口 未连接或被占用。请检查!
            .TSS11.Text = LS(1632, LSp)             '"INFO04=写通道 返回状态

        End With


        'optional		
        '=============================================================


        With AFoptional
            .Text = LS(1158, LSp)
            .Label1.Text = LS(1500, LSp)
            .Label2.Text = LS(1501, LSp)
            .Label3.Text = LS(1502, LSp)
            .Label4.Text = LS(1503, LSp)
            .Label5.Text = LS(1504, LSp)
            .CheckBox10.Text = LS(1546, LSp)
            .CheckBox11.Text = LS(1023, LSp)
            .GroupBox2.Text = LS(1505, LSp)
            .RadioButton1.Text = LS(1506, LSp)
            .RadioButton2.Text = LS(1507, LSp)
            .Label6.Text = LS(1508, LSp)

            .GroupBox3.Text = LS(1509, LSp)
            .CheckBox1.Text = LS(1510, LSp)
            .CheckBox2.Text = LS(1511, LSp)
            .Label7.Text = LS(1512, LSp)
            .Label8.Text = LS(1513, LSp)
            .Label9.Text = LS(1514, LSp)
            .Label10.Text = LS(1515, LSp)
            .Label11.Text = LS(1516, LSp)
            .Label12.Text = LS(1517, LSp)
            .Label13.Text = LS(1518, LSp)
            .CheckBox3.Text = LS(1519, LSp)
            .CheckBox4.Text = LS(1520, LSp)
            .CheckBox5.Text = LS(1521, LSp)
            .CheckBox6.Text = LS(1522, LSp)
            ' The leading "A" is fixed text and stays the same in every language; only the rest of
            ' the title follows LSp.
            .GroupBox5.Text = "A" & LS(1523, LSp)
            .Label14.Text = LS(1524, LSp)
            .Label15.Text = LS(1525, LSp)
            .Label16.Text = LS(1526, LSp)
            .Label17.Text = LS(1527, LSp)
            .Label18.Text = LS(1528, LSp)
            .Label19.Text = LS(1529, LSp)
            .Label20.Text = LS(1530, LSp)
            .Label21.Text = LS(1531, LSp)
            .Label22.Text = LS(1532, LSp)
            .Label23.Text = LS(1533, LSp)
            .Label24.Text = LS(1534, LSp)
            ' ComboBox14 lists 1416 before 1415, the reverse of CBTXpower in the channel edit and
            ' batch dialogs. The same index therefore means a different entry in these lists.
            .ComboBox14.Items(0) = LS(1416, LSp)          '"低"
            .ComboBox14.Items(1) = LS(1415, LSp)          '"中"
            .ComboBox17.Items(0) = LS(1411, LSp)          '"单工"
            .ComboBox17.Items(1) = LS(1412, LSp)          '"双工"
            .GroupBox9.Text = LS(1361, LSp)
            ' Label51, Label50 and Label49 reuse keys 1524 to 1526 from Label14 to Label16, so
            ' each pair always reads alike.
            .Label51.Text = LS(1524, LSp)
            .Label50.Text = LS(1525, LSp)
            .Label49.Text = LS(1526, LSp)
            .Label48.Text = LS(1315, LSp)
            .Label47.Text = LS(1316, LSp)
            .Label46.Text = LS(1357, LSp)
            .Label45.Text = LS(1358, LSp)
            .Label44.Text = LS(1317, LSp)
            .Label43.Text = LS(1318, LSp)
            .Label42.Text = LS(1359, LSp)
            .Label41.Text = LS(1360, LSp)
            ' ComboBox39, 38, 35 and 34 get seven entries ending in 1006, 1005 and 1024.
            ' ComboBox37, 36, 33 and 32 get six entries ending in 1007 and 1006. All eight share
            ' keys 1414, 1003, 1004 and 1320 at indices 0 to 3, so index 4 maps to a different key
            ' depending on the list.
            .ComboBox39.Items(0) = LS(1414, LSp)
            .ComboBox39.Items(1) = LS(1003, LSp)
            .ComboBox39.Items(2) = LS(1004, LSp)
            .ComboBox39.Items(3) = LS(1320, LSp)
            .ComboBox39.Items(4) = LS(1006, LSp)
            .ComboBox39.Items(5) = LS(1005, LSp)
            .ComboBox39.Items(6) = LS(1024, LSp)
            .ComboBox38.Items(0) = LS(1414, LSp)
            .ComboBox38.Items(1) = LS(1003, LSp)
            .ComboBox38.Items(2) = LS(1004, LSp)
            .ComboBox38.Items(3) = LS(1320, LSp)
            .ComboBox38.Items(4) = LS(1006, LSp)
            .ComboBox38.Items(5) = LS(1005, LSp)
            .ComboBox38.Items(6) = LS(1024, LSp)
            .ComboBox37.Items(0) = LS(1414, LSp)
            .ComboBox37.Items(1) = LS(1003, LSp)
            .ComboBox37.Items(2) = LS(1004, LSp)
            .ComboBox37.Items(3) = LS(1320, LSp)
            .ComboBox37.Items(4) = LS(1007, LSp)
            .ComboBox37.Items(5) = LS(1006, LSp)
            .ComboBox36.Items(0) = LS(1414, LSp)
            .ComboBox36.Items(1) = LS(1003, LSp)
            .ComboBox36.Items(2) = LS(1004, LSp)
            .ComboBox36.Items(3) = LS(1320, LSp)
            .ComboBox36.Items(4) = LS(1007, LSp)
            .ComboBox36.Items(5) = LS(1006, LSp)
            .ComboBox35.Items(0) = LS(1414, LSp)
            .ComboBox35.Items(1) = LS(1003, LSp)
            .ComboBox35.Items(2) = LS(1004, LSp)
            .ComboBox35.Items(3) = LS(1320, LSp)
            .ComboBox35.Items(4) = LS(1006, LSp)
            .ComboBox35.Items(5) = LS(1005, LSp)
            .ComboBox35.Items(6) = LS(1024, LSp)
            .ComboBox34.Items(0) = LS(1414, LSp)
            .ComboBox34.Items(1) = LS(1003, LSp)
            .ComboBox34.Items(2) = LS(1004, LSp)
            .ComboBox34.Items(3) = LS(1320, LSp)
            .ComboBox34.Items(4) = LS(1006, LSp)
            .ComboBox34.Items(5) = LS(1005, LSp)
            .ComboBox34.Items(6) = LS(1024, LSp)
            .ComboBox33.Items(0) = LS(1414, LSp)
            .ComboBox33.Items(1) = LS(1003, LSp)
            .ComboBox33.Items(2) = LS(1004, LSp)
            .ComboBox33.Items(3) = LS(1320, LSp)
            .ComboBox33.Items(4) = LS(1007, LSp)
            .ComboBox33.Items(5) = LS(1006, LSp)
            .ComboBox32.Items(0) = LS(1414, LSp)
            .ComboBox32.Items(1) = LS(1003, LSp)
            .ComboBox32.Items(2) = LS(1004, LSp)
            .ComboBox32.Items(3) = LS(1320, LSp)
            .ComboBox32.Items(4) = LS(1007, LSp)
            .ComboBox32.Items(5) = LS(1006, LSp)
            .GroupBox6.Text = LS(1535, LSp)
            .Label25.Text = LS(1552, LSp)
            .Label26.Text = LS(1537, LSp)
            .Label27.Text = LS(1538, LSp)
            .Label28.Text = LS(1551, LSp)
            .Label29.Text = LS(1540, LSp)
            .Label30.Text = LS(1541, LSp)
            .Label31.Text = LS(1536, LSp)
            .CheckBox7.Text = LS(1543, LSp)
            .CheckBox8.Text = LS(1544, LSp)
            .Label32.Text = LS(1545, LSp)   'EX.AP/CH010
            .Label34.Text = LS(1547, LSp) 'Accuracy ***	
            .CheckBox9.Text = LS(1548, LSp)   'select selectivity
            .CheckBox12.Text = LS(1553, LSp)    'use
            .ComboBox4.Items(0) = LS(1623, LSp)
            .ComboBox4.Items(1) = LS(1624, LSp)
            ' ComboBox5 is the one list rebuilt instead of overwritten: it is cleared, the 1426
            ' entry goes in at index 0, and the loop adds "1s" to "10s". That gives eleven entries
            ' where index n stands for n seconds; for example, index 3 is "3s". Clearing also
            ' drops any current selection.
            .ComboBox5.Items.Clear()
            .ComboBox5.Items.Add(LS(1426, LSp))  '"关闭"
            For n As Integer = 1 To 10
                ' The seconds suffix is fixed text and is not looked up, so it reads the same for
                ' every LSp.
                .ComboBox5.Items.Add(n & "s")
            Next
            ' ComboBox6 and ComboBox7 receive the same three keys in the same order, so their
            ' indices correspond one to one.
            .ComboBox6.Items(0) = LS(1600, LSp) '"误码率10%"
            .ComboBox6.Items(1) = LS(1601, LSp) '"误码率5%"
            .ComboBox6.Items(2) = LS(1602, LSp) '"关闭"
            .ComboBox7.Items(0) = LS(1600, LSp) '"误码率10%"
            .ComboBox7.Items(1) = LS(1601, LSp) '"误码率5%"
            .ComboBox7.Items(2) = LS(1602, LSp) '"关闭"

            .ComboBox8.Items(0) = LS(1603, LSp) '-113dBm
            .ComboBox8.Items(1) = LS(1604, LSp) '-75dBm
            .ComboBox8.Items(2) = LS(1605, LSp) '-65dBm
            .ComboBox8.Items(3) = LS(1606, LSp) '-105dBm
            ' ComboBox9, 11 and 31 all put the 1426 entry at index 0, as ComboBox23, 24 and 28
            ' also do below.
            .ComboBox9.Items(0) = LS(1426, LSp)
            .ComboBox9.Items(1) = LS(1427, LSp)
            .ComboBox10.Items(0) = LS(1607, LSp) 'Vro时间60ms
            .ComboBox10.Items(1) = LS(1608, LSp) 'Vro时间30ms
            .ComboBox10.Items(2) = LS(1609, LSp) 'Vro时间20ms
            .ComboBox11.Items(0) = LS(1426, LSp)
            .ComboBox11.Items(1) = LS(1610, LSp) '0.5s - 15s
            .ComboBox11.Items(2) = LS(1611, LSp) '0.5s - 7.5s
            .ComboBox11.Items(3) = LS(1612, LSp) '0.5s - 60s

            ' ComboBox23, 24 and 28 receive the identical four entries 1426 and 1613 to 1615, so
            ' an index means the same thing in all three.
            .ComboBox23.Items(0) = LS(1426, LSp) '"关闭"
            .ComboBox23.Items(1) = LS(1613, LSp) '"2-4s" 
            .ComboBox23.Items(2) = LS(1614, LSp) '"2-8s"
            .ComboBox23.Items(3) = LS(1615, LSp) '"2-12s"

            .ComboBox24.Items(0) = LS(1426, LSp) '"关闭"
            .ComboBox24.Items(1) = LS(1613, LSp) '"2-4s" 
            .ComboBox24.Items(2) = LS(1614, LSp) '"2-8s"
            .ComboBox24.Items(3) = LS(1615, LSp) '"2-12s"

            .ComboBox25.Items(0) = LS(1623, LSp) '停用
            .ComboBox25.Items(1) = LS(1626, LSp) '"启用"
            .GroupBox8.Text = LS(1627, LSp)
            ' ComboBox26 and ComboBox27 have only index 0 relabeled; any other entries keep their
            ' current text.
            .ComboBox26.Items(0) = LS(1623, LSp) '停用
            .ComboBox27.Items(0) = LS(1623, LSp) '停用
            .ComboBox28.Items(0) = LS(1426, LSp) '"关闭"
            .ComboBox28.Items(1) = LS(1613, LSp) '"2-4s" 
            .ComboBox28.Items(2) = LS(1614, LSp) '"2-8s"
            .ComboBox28.Items(3) = LS(1615, LSp) '"2-12s"

            .ComboBox29.Items(0) = LS(1618, LSp) '"语音"
            .ComboBox29.Items(1) = LS(1619, LSp) '"信号音"
            .ComboBox29.Items(2) = LS(1620, LSp) '"关闭"

            .ComboBox31.Items(0) = LS(1426, LSp)
            .ComboBox31.Items(1) = LS(1621, LSp)
            .ComboBox31.Items(2) = LS(1622, LSp)
            .Button1.Text = LS(1549, LSp)  'select
            .Button2.Text = LS(1550, LSp)  'save
        End With


        ' Label8 and Label11 share 1348, and Label9 and Label12 share 1349, so each pair always
        ' shows the same text.
        With AFother
            .GroupBox1.Text = LS(1344, LSp)  '时间
            .Label4.Text = LS(1345, LSp) '关机时间
            .Label1.Text = LS(1346, LSp) '	PTT按钮等待延时时间
            .Label7.Text = LS(1347, LSp) '        PTT手咪响应时间
            .Label8.Text = LS(1348, LSp) '第一位
            .Label11.Text = LS(1348, LSp) '第一位
            .Label9.Text = LS(1349, LSp) '第二位
            .Label12.Text = LS(1349, LSp) '第二位
            .Label10.Text = LS(1350, LSp) '第三位＊
            .Label13.Text = LS(1356, LSp) '其他数字为累加数
            .GroupBox2.Text = LS(1351, LSp) '电源开关控制
            .CheckBox3.Text = LS(1352, LSp) '低电平开机/高电平关机
            .CheckBox4.Text = LS(1353, LSp) '开机后功放关闭(语音直通)

            .Button1.Text = LS(1354, LSp) '写入
            .Button2.Text = LS(1355, LSp) '清空
            .Button3.Text = LS(1224, LSp) '关闭
        End With

        With AFRW
            ' The title is not taken from LS, so this dialog shows no language text in its caption
            ' after this call.
            .Text = ""
            .BNok.Text = LS(1001, LSp)
            .BNcancel.Text = LS(1002, LSp)
        End With

        With AFCHedit
            .LBCHNO.Text = LS(1008, LSp) '频道号
            .Label1.Text = LS(1009, LSp)          '发射频率 (MHz)
            .Label2.Text = LS(1011, LSp)    '功率=DGV.RowCount-1
            .Label3.Text = LS(1139, LSp)        'VLT.发射电压
            .Label4.Text = LS(1140, LSp)        'VHT.发射高压
            ' Label5 and Label6 take 1015 and 1014 here and in AFCHbatch, so both dialogs show the
            ' same texts at those positions.
            .Label5.Text = LS(1015, LSp)       'SQL.静噪
            .Label6.Text = LS(1014, LSp)        'MOD.调制
            .CKscanadd.Text = LS(1013, LSp)
            .CKbeatshift.Text = LS(1020, LSp)
            .CKbusylockout.Text = LS(1016, LSp)
            .CBwn.Items(0) = LS(1411, LSp)       '单工
            .CBwn.Items(1) = LS(1412, LSp)       '双工
            ' Index 0 is the 1415 entry and index 1 the 1416 entry, matching AFCHbatch but not
            ' AFoptional's ComboBox14.
            .CBTXpower.Items(0) = LS(1415, LSp)   '中功率
            .CBTXpower.Items(1) = LS(1416, LSp)   '低功率
        End With

        With AFCHbatch
            .Label1.Text = LS(1142, LSp)            '频道起始号
            .Label2.Text = LS(1143, LSp)        '频道终止号
            .Label3.Text = LS(1139, LSp)        'VLT.发射电压
            .Label4.Text = LS(1140, LSp)        'VHT.发射高压
            .Label5.Text = LS(1015, LSp)        'MOD.调制
            .Label6.Text = LS(1014, LSp)        'SQL.静噪
            .Label7.Text = LS(1144, LSp)        '频道功率
            .CKscanadd.Text = LS(1013, LSp)
            .CKbeatshift.Text = LS(1020, LSp)
            .CKbusylockout.Text = LS(1016, LSp)
            ' The two radio pairs use adjacent keys 1145 to 1148, while the labels between them
            ' use 1149 and 1150.
            .RadioButton1.Text = LS(1145, LSp)      '替换
            .RadioButton2.Text = LS(1146, LSp)    '保留
            .Label8.Text = LS(1149, LSp)         '源频道
            .Label9.Text = LS(1150, LSp)        '目标频道
            .RadioButton3.Text = LS(1147, LSp)        '不可写
            .RadioButton4.Text = LS(1148, LSp)        '可写
            .BNok.Text = LS(1001, LSp)        '确定
            .BNcancel.Text = LS(1002, LSp)        '取消
            .BNCHcls.Text = LS(1151, LSp)        '全部功率清空
            .CBwn.Items(0) = LS(1411, LSp)       '单工
            .CBwn.Items(1) = LS(1412, LSp)       '双工
            .CBTXpower.Items(0) = LS(1415, LSp)   '中功率
            .CBTXpower.Items(1) = LS(1416, LSp)   '低功率
        End With


        With AFfunction
            .Label1.Text = LS(1305, LSp) '音量
            .Label2.Text = LS(1329, LSp) '开机开关机铃声
            .Label3.Text = LS(1330, LSp) '屏幕保护时间
            .Label4.Text = LS(1331, LSp) '高中低功率显示
            .Label5.Text = LS(1332, LSp) '照明控制
            .Label6.Text = LS(1333, LSp) 'MSG功能
            .Label7.Text = LS(1334, LSp) '欢迎语
            .Label8.Text = LS(1335, LSp) 'DTMF侧音
            .GBVOX.Text = LS(1343, LSp)
            .CheckBox1.Text = LS(1336, LSp)   '------ VOX功能
            .CheckBox2.Text = LS(1337, LSp)   '------ 语音操二次换呼
            .CheckBox3.Text = LS(1338, LSp)   '------ 信道扩充
            .CheckBox4.Text = LS(1339, LSp)   '------ 隐藏信道
            .CheckBox5.Text = LS(1340, LSp)   '------ 隐藏功能
            .CheckBox6.Text = LS(1341, LSp)   '------ 隐藏菜单
            .Label9.Text = LS(1342, LSp)      '单位发码
            ' ComboBox2 gets four entries: the 1426 entry at index 0, then 1428 to 1430.
            ' ComboBox4, 5, 7 and 8 below get only the 1426 and 1427 pair.
            .ComboBox2.Items(0) = LS(1426, LSp)
            .ComboBox2.Items(1) = LS(1428, LSp)
            .ComboBox2.Items(2) = LS(1429, LSp)
            .ComboBox2.Items(3) = LS(1430, LSp)

            ' Only index 0 of ComboBox3 is relabeled; other entries keep their text.
            .ComboBox3.Items(0) = LS(1426, LSp)
            .ComboBox4.Items(0) = LS(1426, LSp)
            .ComboBox4.Items(1) = LS(1427, LSp)
            .ComboBox5.Items(0) = LS(1426, LSp)
            .ComboBox5.Items(1) = LS(1427, LSp)
            ' Here index 0 is the 1403 label and index 1 the 1402 label, the reverse of
            ' AFlang.LangSelect, so the two lists cannot share one index mapping.
            .ComboBox6.Items(0) = LS(1403, LSp)
            .ComboBox6.Items(1) = LS(1402, LSp)
            .ComboBox7.Items(0) = LS(1426, LSp)
            .ComboBox7.Items(1) = LS(1427, LSp)
            .ComboBox8.Items(0) = LS(1426, LSp)
            .ComboBox8.Items(1) = LS(1427, LSp)
        End With

        With AFTone
            .Text = LS(1439, LSp)
            ' ToneFF1 to ToneFF3 share key 1431 with the first CTCDCS entry in the channel dialog,
            ' so all four change together.
            .ToneFF1.Text = LS(1431, LSp)
            .ToneFF2.Text = LS(1431, LSp)
            .ToneFF3.Text = LS(1431, LSp)
            .CodeSync.Text = LS(1447, LSp)
        End With

    End Sub
End Module
