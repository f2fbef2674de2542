Public Class FrmMain
    ' The code sent to the tracking service for each name in CbCom, in the same order.
    Private ReadOnly Codes() As String = {"shunfeng", "zhongtong", "yuantong", "yunda", "shentong", "ems"}
    ' Seconds since the last timed query.
    Private Elapsed As Integer = 0

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CbCom.SelectedIndex = 0
        If LastCheck <> "" Then GB2.Text = "最新物流信息  " & LastCheck
        CheckAll()
    End Sub

    ''' <summary>
    ''' Queries every used slot; a new newest event shows as a balloon tip, with a sound when UseSound
    ''' is 1.
    ''' </summary>
    Private Sub CheckAll()
        For ID As Byte = 1 To 5
            If Slot("Com", ID) <> "" AndAlso PushToWeb(ID) Then
                NotifyIcon1.BalloonTipTitle = Slot("ComT", ID) & " " & Slot("No", ID)
                NotifyIcon1.BalloonTipText = Slot("Lastest", ID)
                NotifyIcon1.ShowBalloonTip(10000)
                If UseSound = 1 Then System.Media.SystemSounds.Asterisk.Play()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts seconds, so that an interval saved in FrmSet takes effect at once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Elapsed += 1
        If Elapsed >= CheckTime Then Elapsed = 0 : CheckAll()
    End Sub

    ''' <summary>
    ''' Puts the number into the first free slot; a new user has slot 1 only.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If TxtNo.Text.Trim = "" Then MsgBox("请输入快递单号") : Exit Sub
        Dim ID As Byte = 0
        For n As Byte = 1 To 5
            If Slot("Com", n) = "" Then ID = n : Exit For
        Next
        If ID = 0 Then MsgBox("最多可同时追踪5个快递单号") : Exit Sub
        If Certificated = 0 And ID > 1 Then MsgBox("作为新用户, 您同时仅能追踪一个快递单号, 请先免费解锁全部功能") : Exit Sub
        SetSlot("Com", ID, Codes(CbCom.SelectedIndex)) : SetSlot("ComT", ID, CbCom.Text)
        SetSlot("No", ID, TxtNo.Text.Trim) : SetSlot("Remark", ID, TxtRemark.Text)
        SetSlot("StartTime", ID, Format(Now, "yyyy-MM-dd HH:mm")) : SetSlot("Lastest", ID, "")
        FrmStart.SaveTickets(ID)
        PushToWeb(ID)
        TxtNo.Text = "" : TxtRemark.Text = ""
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        FrmEdit.Show()
    End Sub

    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        FrmSet.Show()
    End Sub
End Class
