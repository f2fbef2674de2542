''' <summary>
''' Each test drives the forms through their buttons and Show calls against the tracking stub that
''' Harness feeds with parcel SF1. It then checks Module1's fields, the settings store, the history
''' files in AppData and the text shown, with message boxes answered and collected through Answer.
''' </summary>
Public Class StartTests
    Inherits Harness

    <Fact>
    Public Sub StartReadsTheSavedStateAndTheMainWindowShowsIt()
        ' These values differ from Harness's defaults, so the first assertion below passes only if
        ' FrmStart reads them back.
        UseSound = 1 : CheckIntv = 1 : CheckTime = 1800 : FrmStart.SaveConfig()
        Com1 = "shunfeng" : ComT1 = "顺丰速运" : No1 = "SF1" : Remark1 = "书" : FrmStart.SaveTickets(1)
        ' Clearing the fields after saving means the assertions see what was loaded from the
        ' settings store, not what was left in memory.
        UseSound = 0 : CheckIntv = 3 : CheckTime = 7200 : Com1 = "" : No1 = ""

        ' Show runs FrmStart's Load, which loads the slots and opens FrmMain, whose own Load then
        ' queries slot 1.
        Forms.FrmStart.Show()

        Assert.Equal({1, 1, 1800}, {UseSound, CheckIntv, CheckTime})
        Assert.Equal("SF1", No1)
        Assert.True(Forms.FrmMain.Visible)
        ' The later data line is expected because PushToWeb reverses the service's newest-first
        ' list and keeps its last line as Lastest.
        Assert.StartsWith("顺丰速运 SF1 (书)" & vbNewLine & "2026-12-14 09:30:00 北京 已到达", Forms.FrmMain.TxtInfoAll.Text)
        Assert.Equal("最新物流信息  " & LastCheck, Forms.FrmMain.GB2.Text)
        Assert.Equal(LastCheck, GetSetting("ChaKuaiDi", "Config", "LastCheck"))
    End Sub
End Class

Public Class FrmMainTests
    Inherits Harness

    <Fact>
    Public Sub AddFillsSlot1SavesItAndShowsItsNews()
        AddSF1()

        Assert.Equal({"shunfeng", "顺丰速运", "SF1", "书"}, {Com1, ComT1, No1, Remark1})
        Assert.Equal("SF1", GetSetting("ChaKuaiDi", "ID1", "No"))
        ' Saved by PushToWeb only because the event differed from the empty Lastest that BtnAdd
        ' had set.
        Assert.Equal("2026-12-14 09:30:00 北京 已到达", GetSetting("ChaKuaiDi", "ID1", "Lastest"))
        Assert.True(IO.File.Exists(AppData & "/ID1.txt"))
        Assert.Contains("北京 已到达", Forms.FrmMain.TxtInfoAll.Text)
        Assert.Equal("", Forms.FrmMain.TxtNo.Text)
    End Sub

    <Fact>
    Public Sub AddRefusesAnEmptyNumberANewUsersSecondAndASixth()
        Forms.FrmMain.Show()
        Assert.Equal({"请输入快递单号"}, Answer(DialogResult.OK, AddressOf Forms.FrmMain.BtnAdd.PerformClick))
        Assert.Equal("", Com1)

        AddSF1()
        Forms.FrmMain.TxtNo.Text = "SF2"
        ' With slot 1 taken, the first free slot is 2, which a user with Certificated 0 may not
        ' fill.
        Assert.Equal({"作为新用户, 您同时仅能追踪一个快递单号, 请先免费解锁全部功能"}, Answer(DialogResult.OK, AddressOf Forms.FrmMain.BtnAdd.PerformClick))
        Assert.Equal("", Com2)
        Assert.Equal("", GetSetting("ChaKuaiDi", "ID2", "No"))

        ' With all five Com fields set, no free slot is found, so the count message comes before
        ' the licence check; TxtNo keeps SF2 because it is cleared only after an add.
        Certificated = 1 : Com2 = "ems" : Com3 = "ems" : Com4 = "ems" : Com5 = "ems"
        Assert.Equal({"最多可同时追踪5个快递单号"}, Answer(DialogResult.OK, AddressOf Forms.FrmMain.BtnAdd.PerformClick))
        Assert.Equal({"SF1", ""}, {No1, No2})
        Assert.Equal("SF2", Forms.FrmMain.TxtNo.Text)
    End Sub

    <Fact>
    Public Sub TimedQueryBringsANewerEventAndRaisesTheAlert()
        AddSF1()
        AddEvent("2026-12-15 10:00:00", "北京 派送中")
        ' With CheckTime 1, each Timer1 tick reaches the limit, so CheckAll runs on every tick;
        ' the loop below waits up to five seconds.
        UseSound = 1 : CheckTime = 1

        Dim Until As Date = Now.AddSeconds(5)
        While Lastest1 <> "2026-12-15 10:00:00 北京 派送中" AndAlso Now < Until
            Application.DoEvents() : Threading.Thread.Sleep(50)
        End While

        Assert.Equal("2026-12-15 10:00:00 北京 派送中", Lastest1)
        Assert.Contains(Lastest1, Forms.FrmMain.TxtInfoAll.Text)
        ' The balloon is set only when PushToWeb returns True for a changed newest event.
        Assert.Equal(Lastest1, Forms.FrmMain.NotifyIcon1.BalloonTipText)
        Assert.Equal("顺丰速运 SF1", Forms.FrmMain.NotifyIcon1.BalloonTipTitle)
    End Sub
End Class

Public Class FrmEditTests
    Inherits Harness

    <Fact>
    Public Sub OpeningShowsSlot1AndItsHistoryNewestFirstAndANewUserSeesOneSlot()
        Com1 = "shunfeng" : ComT1 = "顺丰速运" : No1 = "SF1" : Remark1 = "书" : StartTime1 = "2026-12-12 10:00"
        ' Written oldest first in gb2312, as PushToWeb writes it, so the box is expected to show B
        ' before A.
        IO.File.WriteAllLines(AppData & "/ID1.txt", {"A 旧", "B 新"}, Text.Encoding.GetEncoding("gb2312"))

        Forms.FrmEdit.Show()

        Assert.Equal("顺丰速运 SF1 (书) 创建于 2026-12-12 10:00", Forms.FrmEdit.G1.Text)
        Assert.Equal("B 新" & vbNewLine & "A 旧" & vbNewLine, Forms.FrmEdit.Txt1.Text)
        Assert.False(Forms.FrmEdit.G2.Visible Or Forms.FrmEdit.G3.Visible Or Forms.FrmEdit.G4.Visible Or Forms.FrmEdit.G5.Visible)
        Assert.True(Forms.FrmEdit.LinkFYI.Visible)
    End Sub

    <Fact>
    Public Sub DeleteAnsweredNoKeepsTheSlotAndYesEmptiesIt()
        AddSF1()
        Forms.FrmEdit.Show()

        ' No leaves the file, the saved number and the main text as they were.
        Answer(DialogResult.No, AddressOf Forms.FrmEdit.BtnDel1.PerformClick)
        Assert.True(IO.File.Exists(AppData & "/ID1.txt"))
        Assert.Equal("SF1", GetSetting("ChaKuaiDi", "ID1", "No"))
        Assert.Contains("SF1", Forms.FrmMain.TxtInfoAll.Text)

        ' With the only slot emptied, the main text falls back to Help, and GB2 and the saved
        ' LastCheck lose their time.
        Answer(DialogResult.Yes, AddressOf Forms.FrmEdit.BtnDel1.PerformClick)
        Assert.False(IO.File.Exists(AppData & "/ID1.txt"))
        Assert.Equal("", GetSetting("ChaKuaiDi", "ID1", "Com"))
        Assert.StartsWith(Help, Forms.FrmMain.TxtInfoAll.Text)
        Assert.Equal("最新物流信息", Forms.FrmMain.GB2.Text)
        Assert.Equal("", GetSetting("ChaKuaiDi", "Config", "LastCheck"))
    End Sub

    <Fact>
    Public Sub CopyPutsTheNumberOnTheClipboardAndBackCloses()
        AddSF1()
        Forms.FrmEdit.Show()
        Dim Edit = Forms.FrmEdit

        Edit.BtnCopy1.PerformClick()
        Assert.Equal("SF1", Clipboard.GetText())
        Edit.BtnBack.PerformClick()
        Assert.True(Edit.IsDisposed)
    End Sub

    <Fact>
    Public Sub UpdateShowsTheNewestEventFirstInTheBoxAndTheMainWindow()
        AddSF1()
        Forms.FrmEdit.Show()
        ' Added after FrmEdit opened, so only the BtnRe1 query can bring this event.
        AddEvent("2026-12-15 10:00:00", "北京 派送中")

        Forms.FrmEdit.BtnRe1.PerformClick()

        Assert.StartsWith("2026-12-15 10:00:00 北京 派送中" & vbNewLine & "2026-12-14 09:30:00 北京 已到达", Forms.FrmEdit.Txt1.Text)
        Assert.Contains("2026-12-15 10:00:00 北京 派送中", Forms.FrmMain.TxtInfoAll.Text)
    End Sub

    <Fact>
    Public Sub UpdateOfANumberTheServiceDoesNotKnowKeepsTheHistoryAndShowsWhy()
        AddSF1()
        Forms.FrmEdit.Show()
        Dim Saved = IO.File.ReadAllBytes(AppData & "/ID1.txt")
        ' An empty data file makes the stub answer status 201, so PushToWeb throws with its
        ' message and leaves the history file and Lastest1 unchanged.
        IO.File.WriteAllText(DataFile, "")

        Forms.FrmEdit.BtnRe1.PerformClick()

        Assert.Equal(Saved, IO.File.ReadAllBytes(AppData & "/ID1.txt"))
        Assert.Equal("2026-12-14 09:30:00 北京 已到达", Lastest1)
        Assert.Equal("查询失败: 未查到该单号的物流信息", Forms.FrmEdit.Txt1.Text)
        Assert.Contains("查询失败: 未查到该单号的物流信息", Forms.FrmMain.TxtInfoAll.Text)
    End Sub
End Class

Public Class FrmSetTests
    Inherits Harness

    <Fact>
    Public Sub ANewUserGetsADisabledGroupAndTwoHours()
        ' Non-default values; a new user's FrmSet is expected to put back two hours, 7200 seconds.
        CheckIntv = 0 : CheckTime = 900

        ' FrmSet raises its restriction message while opening, so Show itself runs inside Answer.
        Dim Seen = Answer(DialogResult.OK, AddressOf Forms.FrmSet.Show)

        Assert.Equal({"作为新用户, 软件设置受到限制, 请先免费解锁全部功能"}, Seen)
        Assert.False(Forms.FrmSet.GBSet.Enabled)
        Assert.Equal("2  小时", Forms.FrmSet.CbTime.Text)
        Assert.Equal(7200, CheckTime)
    End Sub

    <Fact>
    Public Sub SaveKeepsTheSettingsAndWritesThenRemovesTheRunValue()
        Certificated = 1
        Dim Run = "Software\Microsoft\Windows\CurrentVersion\Run"
        Forms.FrmSet.Show()
        Forms.FrmSet.CheckAuto.Checked = True : Forms.FrmSet.CheckSound.Checked = True : Forms.FrmSet.CbTime.Text = "15 分钟"

        Forms.FrmSet.BtnSave.PerformClick()
        Assert.NotNull(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Run).GetValue("ChaKuaiDi"))
        AutoStart = 0 : UseSound = 0 : CheckIntv = 3 : CheckTime = 7200
        ' Reopening FrmStart reloads from the settings store, so these values prove BtnSave saved
        ' them; 15 minutes is expected as list position 0 and 900 seconds.
        Forms.FrmStart.Show()
        Assert.Equal({1, 1, 0, 900}, {AutoStart, UseSound, CheckIntv, CheckTime})

        Dim Set2 = Forms.FrmSet
        Set2.Show()
        Assert.Equal("15 分钟", Set2.CbTime.Text)
        Set2.CheckAuto.Checked = False
        Set2.BtnSave.PerformClick()
        Assert.True(Set2.IsDisposed)
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Run).GetValue("ChaKuaiDi"))
        Assert.Equal("0", GetSetting("ChaKuaiDi", "Config", "AutoStart"))
    End Sub
End Class

Public Class FrmCerTests
    Inherits Harness

    <Fact>
    Public Sub AnEmptyCodeIsRefusedBeforeAnythingIsSent()
        Forms.FrmCer.Show()
        Assert.Equal({"请输入解锁码"}, Answer(DialogResult.OK, AddressOf Forms.FrmCer.BtnOK.PerformClick))
    End Sub

    <Fact>
    Public Sub ACodeSentToTheStandInIsRefusedAndTheUserStaysNew()
        ' Saving first stores Certificated 0, so the settings check below reads a stored value and
        ' would see any change BtnOK made.
        FrmStart.SaveConfig()
        Forms.FrmCer.Show()
        Forms.FrmCer.TxtCode.Text = "ABCD-1234"

        ' The stub refuses every code with status 403, so BtnOK shows the failure text and leaves
        ' the form open.
        Assert.Equal({"解锁码未通过验证"}, Answer(DialogResult.OK, AddressOf Forms.FrmCer.BtnOK.PerformClick))
        Assert.Equal(0, Certificated)
        Assert.Equal("0", GetSetting("ChaKuaiDi", "Config", "Certificated"))
        Assert.True(Forms.FrmCer.Visible)
    End Sub
End Class
