''' <summary>
''' Shows and manages up to five tracked parcel slots, numbered 1 to 5, each backed by shared
''' per-slot fields (Com, ComT, No, Remark, StartTime, Info and others) and a text file IDn.txt in
''' the user's application-data folder. On load, the form fills each occupied slot's group caption
''' and text box from those fields and files through RefreshTxt. The Certificated value decides
''' whether only slot 1 or all five slots are shown. The delete buttons clear a slot's file, fields
''' and UI. They then persist the change through FrmStart.SaveTickets and rebuild the combined
''' AllInfo text shown on FrmMain. The refresh and copy buttons act on the same slot numbers.
''' </summary>
Public Class FrmEdit


    ''' <summary>
    ''' Loads the history file for slot ID (1 to 5) into that slot's text box; any other ID matches
    ''' no Case and changes nothing.
    ''' </summary>
    Public Sub RefreshTxt(ByVal ID As Byte)
        Select Case ID
            Case 1
                ' Dir returns an empty string when the file does not exist, so a missing file
                ' leaves the text box untouched rather than clearing it.
                If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID1.txt") = "" Then
                Else : Txt1.Text = ""
                    ' The file is read as GB2312, so it must have been written in that encoding
                    ' for the Chinese text to decode correctly.
                    Dim SR1 As New System.IO.StreamReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID1.txt", System.Text.Encoding.GetEncoding("gb2312"))
                    ' Each line is put in front of the text built so far, so the box shows the
                    ' file's lines in reverse order: for lines A, B, C the text goes "A⏎", then
                    ' "B⏎A⏎", then "C⏎B⏎A⏎", with the newest line on top if lines are appended
                    ' over time.
                    While SR1.EndOfStream = False
                        Txt1.Text = SR1.ReadLine & vbNewLine & Txt1.Text
                    End While
                    ' Closing the reader releases the file, so the delete button can later remove
                    ' it with Kill.
                    SR1.Close()
                End If
            Case 2
                If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID2.txt") = "" Then
                Else : Txt2.Text = ""
                    Dim SR2 As New System.IO.StreamReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID2.txt", System.Text.Encoding.GetEncoding("gb2312"))
                    While SR2.EndOfStream = False
                        Txt2.Text = SR2.ReadLine & vbNewLine & Txt2.Text
                    End While
                    SR2.Close()
                End If
            Case 3
                If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID3.txt") = "" Then
                Else
                    Txt3.Text = ""
                    Dim SR3 As New System.IO.StreamReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID3.txt", System.Text.Encoding.GetEncoding("gb2312"))
                    While SR3.EndOfStream = False
                        Txt3.Text = SR3.ReadLine & vbNewLine & Txt3.Text
                    End While
                    SR3.Close()
                End If
            Case 4
                If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID4.txt") = "" Then
                Else
                    Txt4.Text = ""
                    Dim SR4 As New System.IO.StreamReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID4.txt", System.Text.Encoding.GetEncoding("gb2312"))
                    While SR4.EndOfStream = False
                        Txt4.Text = SR4.ReadLine & vbNewLine & Txt4.Text
                    End While
                    SR4.Close()
                End If
            Case 5
                If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID5.txt") = "" Then
                Else
                    Txt5.Text = ""
                    Dim SR5 As New System.IO.StreamReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID5.txt", System.Text.Encoding.GetEncoding("gb2312"))
                    While SR5.EndOfStream = False
                        Txt5.Text = SR5.ReadLine & vbNewLine & Txt5.Text
                    End While
                    SR5.Close()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Builds the slot display from the shared fields; a slot whose Com is empty keeps its designer
    ''' state and RefreshTxt is not called for it.
    ''' </summary>
    Private Sub FrmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error, such as an unreadable file inside RefreshTxt, skips to the next statement, so
        ' one bad slot does not stop the others from loading.
        On Error Resume Next
        Select Case Certificated
            ' With Certificated at 0, only slot 1 is usable, groups 2 to 5 are hidden and the
            ' LinkFYI link is shown; values other than 0 and 1 match no Case and leave the form as
            ' designed.
            Case 0
                G2.Visible = False : G3.Visible = False : G4.Visible = False : G5.Visible = False
                LinkFYI.Visible = True
                ' The caption joins ComT1, No1, Remark1 in parentheses, then "创建于" (created at)
                ' and StartTime1; for ComT1 "X", No1 "123" and Remark1 "gift" it reads "X 123
                ' (gift) 创建于 " followed by StartTime1.
                If Com1 <> "" Then : G1.Enabled = True : G1.Text = ComT1 & " " & No1 & " (" & Remark1 & ") 创建于 " & StartTime1 : RefreshTxt(1) : End If
            ' With Certificated at 1, all five slots are filled the same way as slot 1 and the
            ' link is hidden.
            Case 1
                LinkFYI.Visible = False
                If Com1 <> "" Then : G1.Enabled = True : G1.Text = ComT1 & " " & No1 & " (" & Remark1 & ") 创建于 " & StartTime1 : RefreshTxt(1) : End If
                If Com2 <> "" Then : G2.Enabled = True : G2.Text = ComT2 & " " & No2 & " (" & Remark2 & ") 创建于 " & StartTime2 : RefreshTxt(2) : End If
                If Com3 <> "" Then : G3.Enabled = True : G3.Text = ComT3 & " " & No3 & " (" & Remark3 & ") 创建于 " & StartTime3 : RefreshTxt(3) : End If
                If Com4 <> "" Then : G4.Enabled = True : G4.Text = ComT4 & " " & No4 & " (" & Remark4 & ") 创建于 " & StartTime4 : RefreshTxt(4) : End If
                If Com5 <> "" Then : G5.Enabled = True : G5.Text = ComT5 & " " & No5 & " (" & Remark5 & ") 创建于 " & StartTime5 : RefreshTxt(5) : End If
        End Select
    End Sub

    ''' <summary>
    ''' Removes slot 1 after a Yes/No confirmation; choosing No changes nothing.
    ''' </summary>
    Private Sub BtnDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel1.Click
        On Error Resume Next
        If MsgBox("是否删除单号？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Kill is only reached when Dir finds the file, so deleting an already empty slot does
            ' not try to remove a missing file.
            If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID1.txt") = "" Then
            Else : Kill(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID1.txt")
            End If
            ' The group is disabled and captioned "暂无物流信息" (no logistics info yet), marking the
            ' slot as free in the UI.
            G1.Text = "暂无物流信息" : Txt1.Text = "" : G1.Enabled = False
            ' The fields are emptied before SaveTickets(1) so that the saved state shows the slot
            ' as free.
            Com1 = "" : ComT1 = "" : No1 = "" : Lastest1 = "" : StartTime1 = "" : Remark1 = ""
            FrmStart.SaveTickets(1)
            ' Info1 is cleared after the save, so it only affects the combined text rebuilt below.
            Info1 = ""
            ' AllInfo is always rebuilt from all five Info fields in slot order; if only Info1
            ' held text, the result here is empty and the help text below takes its place.
            AllInfo = Info1 & Info2 & Info3 & Info4 & Info5
            If AllInfo = "" Then
                ' When every slot's Info is empty, AllInfo becomes the help text telling the user
                ' how to add numbers, that up to 5 can be tracked, and how the query interval (15
                ' minutes to 2 hours) and tray alerts work.
                AllInfo = "添加快递单号后，快递最新信息将在这里显示" & vbNewLine & "最多可同时追踪5个快递单号信息" & vbNewLine & "在运单管理中可查看运单详情、手动更新运单信息、删除单号" & vbNewLine & "在软件设置中可调整自动查询时间间隔（15分钟-2小时）" & vbNewLine & "快递信息更新后, 系统托盘图标将有信息及声音提示"
                ' With no info left, FrmMain's group caption is reset, LastCheck is cleared and
                ' saved, so the stored state matches an empty tracker.
                FrmMain.GB2.Text = "最新物流信息" : LastCheck = "" : FrmStart.SaveLastCheck()
            End If
            ' FrmMain's text box is only updated when that form is visible; otherwise AllInfo
            ' alone carries the new text.
            If FrmMain.Visible = True Then : FrmMain.TxtInfoAll.Text = AllInfo : End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same steps as BtnDel1_Click, for slot 2, ID2.txt and SaveTickets(2).
    ''' </summary>
    Private Sub BtnDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel2.Click
        On Error Resume Next
        If MsgBox("是否删除单号？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID2.txt") = "" Then
            Else : Kill(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID2.txt")
            End If
            G2.Text = "暂无物流信息" : Txt2.Text = "" : G2.Enabled = False
            Com2 = "" : ComT2 = "" : No2 = "" : Lastest2 = "" : StartTime2 = "" : Remark2 = ""
            FrmStart.SaveTickets(2)
            Info2 = ""
            AllInfo = Info1 & Info2 & Info3 & Info4 & Info5
            If AllInfo = "" Then
                AllInfo = "添加快递单号后，快递最新信息将在这里显示" & vbNewLine & "最多可同时追踪5个快递单号信息" & vbNewLine & "在运单管理中可查看运单详情、手动更新运单信息、删除单号" & vbNewLine & "在软件设置中可调整自动查询时间间隔（15分钟-2小时）" & vbNewLine & "快递信息更新后, 系统托盘图标将有信息及声音提示"
                FrmMain.GB2.Text = "最新物流信息" : LastCheck = "" : FrmStart.SaveLastCheck()
            End If
            If FrmMain.Visible = True Then : FrmMain.TxtInfoAll.Text = AllInfo : End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same steps as BtnDel1_Click, for slot 3, ID3.txt and SaveTickets(3).
    ''' </summary>
    Private Sub BtnDel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel3.Click
        On Error Resume Next
        If MsgBox("是否删除单号？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID3.txt") = "" Then
            Else : Kill(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID3.txt")
            End If
            G3.Text = "暂无物流信息" : Txt3.Text = "" : G3.Enabled = False
            Com3 = "" : ComT3 = "" : No3 = "" : Lastest3 = "" : StartTime3 = "" : Remark3 = ""
            FrmStart.SaveTickets(3)
            Info3 = ""
            AllInfo = Info1 & Info2 & Info3 & Info4 & Info5
            If AllInfo = "" Then
                AllInfo = "添加快递单号后，快递最新信息将在这里显示" & vbNewLine & "最多可同时追踪5个快递单号信息" & vbNewLine & "在运单管理中可查看运单详情、手动更新运单信息、删除单号" & vbNewLine & "在软件设置中可调整自动查询时间间隔（15分钟-2小时）" & vbNewLine & "快递信息更新后, 系统托盘图标将有信息及声音提示"
                FrmMain.GB2.Text = "最新物流信息" : LastCheck = "" : FrmStart.SaveLastCheck()
            End If
            If FrmMain.Visible = True Then : FrmMain.TxtInfoAll.Text = AllInfo : End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same steps as BtnDel1_Click, for slot 4, ID4.txt and SaveTickets(4).
    ''' </summary>
    Private Sub BtnDel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel4.Click
        On Error Resume Next
        If MsgBox("是否删除单号？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID4.txt") = "" Then
            Else : Kill(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID4.txt")
            End If
            G4.Text = "暂无物流信息" : Txt4.Text = "" : G4.Enabled = False
            Com4 = "" : ComT4 = "" : No4 = "" : Lastest4 = "" : StartTime4 = "" : Remark4 = ""
            FrmStart.SaveTickets(4)
            Info4 = ""
            AllInfo = Info1 & Info2 & Info3 & Info4 & Info5
            If AllInfo = "" Then
                AllInfo = "添加快递单号后，快递最新信息将在这里显示" & vbNewLine & "最多可同时追踪5个快递单号信息" & vbNewLine & "在运单管理中可查看运单详情、手动更新运单信息、删除单号" & vbNewLine & "在软件设置中可调整自动查询时间间隔（15分钟-2小时）" & vbNewLine & "快递信息更新后, 系统托盘图标将有信息及声音提示"
                FrmMain.GB2.Text = "最新物流信息" : LastCheck = "" : FrmStart.SaveLastCheck()
            End If
            If FrmMain.Visible = True Then : FrmMain.TxtInfoAll.Text = AllInfo : End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same steps as BtnDel1_Click, for slot 5, ID5.txt and SaveTickets(5).
    ''' </summary>
    Private Sub BtnDel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel5.Click
        On Error Resume Next
        If MsgBox("是否删除单号？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Dir(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID5.txt") = "" Then
            Else : Kill(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID5.txt")
            End If
            G5.Text = "暂无物流信息" : Txt5.Text = "" : G5.Enabled = False
            Com5 = "" : ComT5 = "" : No5 = "" : Lastest5 = "" : StartTime5 = "" : Remark5 = ""
            FrmStart.SaveTickets(5)
            Info5 = ""
            AllInfo = Info1 & Info2 & Info3 & Info4 & Info5
            If AllInfo = "" Then
                AllInfo = "添加快递单号后，快递最新信息将在这里显示" & vbNewLine & "最多可同时追踪5个快递单号信息" & vbNewLine & "在运单管理中可查看运单详情、手动更新运单信息、删除单号" & vbNewLine & "在软件设置中可调整自动查询时间间隔（15分钟-2小时）" & vbNewLine & "快递信息更新后, 系统托盘图标将有信息及声音提示"
                FrmMain.GB2.Text = "最新物流信息" : LastCheck = "" : FrmStart.SaveLastCheck()
            End If
            If FrmMain.Visible = True Then : FrmMain.TxtInfoAll.Text = AllInfo : End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Shows a "please wait, updating" message in the slot's text box before calling PushToWeb with
    ''' the slot number; buttons 2 to 5 do the same for their own slots.
    ''' </summary>
    Private Sub BtnRe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRe1.Click
        Txt1.Text = "正在更新物流信息, 请稍后..."
        PushToWeb(1)
    End Sub
    Private Sub BtnRe2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRe2.Click
        Txt2.Text = "正在更新物流信息, 请稍后..."
        PushToWeb(2)
    End Sub
    Private Sub BtnRe3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRe3.Click
        Txt3.Text = "正在更新物流信息, 请稍后..."
        PushToWeb(3)
    End Sub
    Private Sub BtnRe4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRe4.Click
        Txt4.Text = "正在更新物流信息, 请稍后..."
        PushToWeb(4)
    End Sub
    Private Sub BtnRe5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRe5.Click
        Txt5.Text = "正在更新物流信息, 请稍后..."
        PushToWeb(5)
    End Sub

    ''' <summary>
    ''' Puts the slot's tracking number No1 on the clipboard as plain text and changes the button
    ''' caption to "复制成功!" (copied); nothing here sets the caption back. Buttons 2 to 5 do the same
    ''' with No2 to No5.
    ''' </summary>
    Private Sub BtnCopy1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopy1.Click
        On Error Resume Next
        My.Computer.Clipboard.SetData(DataFormats.Text, No1)
        BtnCopy1.Text = "复制成功!"
    End Sub
    Private Sub BtnCopy2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopy2.Click
        On Error Resume Next
        My.Computer.Clipboard.SetData(DataFormats.Text, No2)
        BtnCopy2.Text = "复制成功!"
    End Sub
    Private Sub BtnCopy3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopy3.Click
        On Error Resume Next
        My.Computer.Clipboard.SetData(DataFormats.Text, No3)
        BtnCopy3.Text = "复制成功!"
    End Sub
    Private Sub BtnCopy4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopy4.Click
        On Error Resume Next
        My.Computer.Clipboard.SetData(DataFormats.Text, No4)
        BtnCopy4.Text = "复制成功!"
    End Sub
    Private Sub BtnCopy5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopy5.Click
        On Error Resume Next
        My.Computer.Clipboard.SetData(DataFormats.Text, No5)
        BtnCopy5.Text = "复制成功!"
    End Sub
    ''' <summary>
    ''' Disposing the form closes it and releases its controls, so the next time it is opened it
    ''' loads again and rereads the fields and files.
    ''' </summary>
    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens FrmCer as a modal dialog; the link is only visible when Certificated is 0, as set in
    ''' FrmEdit_Load.
    ''' </summary>
    Private Sub LinkFYI_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkFYI.LinkClicked
        FrmCer.ShowDialog()
    End Sub
End Class
