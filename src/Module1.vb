Module Module1
    ' 0 is a new user, 1 unlocked; only FrmCer sets 1.
    Public Certificated As Integer = 0
    Public AutoStart As Integer = 0
    Public UseSound As Integer = 0
    ' CheckIntv is FrmSet's list position, CheckTime its seconds.
    Public CheckIntv As Integer = 3
    Public CheckTime As Integer = 7200

    ' Slot n of 1-5: Com is the code sent to the tracking service, ComT the company name shown, No the
    ' tracking number, Lastest the newest event line, Info the slot's part of the main window text.
    Public Com1, Com2, Com3, Com4, Com5 As String
    Public ComT1, ComT2, ComT3, ComT4, ComT5 As String
    Public No1, No2, No3, No4, No5 As String
    Public Remark1, Remark2, Remark3, Remark4, Remark5 As String
    Public StartTime1, StartTime2, StartTime3, StartTime4, StartTime5 As String
    Public Lastest1, Lastest2, Lastest3, Lastest4, Lastest5 As String
    Public Info1, Info2, Info3, Info4, Info5 As String
    Public AllInfo As String = ""
    Public LastCheck As String = ""

    ''' <summary>
    ''' Reads the field Name of slot ID, e.g. Slot("No", 2) is No2.
    ''' </summary>
    Public Function Slot(ByVal Name As String, ByVal ID As Byte) As String
        Return GetType(Module1).GetField(Name & ID).GetValue(Nothing)
    End Function
    Public Sub SetSlot(ByVal Name As String, ByVal ID As Byte, ByVal Value As String)
        GetType(Module1).GetField(Name & ID).SetValue(Nothing, Value)
    End Sub

    ''' <summary>
    ''' Writes or removes the value ChaKuaiDi under HKCU's Run key.
    ''' </summary>
    Public Sub SetAutoRun(ByVal Enable As Boolean)
        Dim Run = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        If Enable Then Run.SetValue("ChaKuaiDi", Application.ExecutablePath) Else Run.DeleteValue("ChaKuaiDi", False)
        Run.Close()
    End Sub

    ''' <summary>
    ''' Gets Url and reads its UTF-8 JSON answer, as the tracking and the licence service send it.
    ''' </summary>
    Public Function AskJson(ByVal Url As String) As Object
        Dim Web As New System.Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
        Return New System.Web.Script.Serialization.JavaScriptSerializer().DeserializeObject(Web.DownloadString(Url))
    End Function

    ''' <summary>
    ''' Queries the tracking service for slot ID and shows the answer in FrmMain and an open FrmEdit.
    ''' Returns True when the newest event changed.
    ''' </summary>
    Public Function PushToWeb(ByVal ID As Byte) As Boolean
        Dim Head As String = Slot("ComT", ID) & " " & Slot("No", ID) & " (" & Slot("Remark", ID) & ")" & vbNewLine
        Dim Edit As FrmEdit = Application.OpenForms("FrmEdit")
        PushToWeb = False
        Try
            Dim Answer = AskJson(ConfigurationManager.AppSettings("QueryUrl") & "?type=" & Uri.EscapeDataString(Slot("Com", ID)) & "&postid=" & Uri.EscapeDataString(Slot("No", ID)))
            If Answer("status") <> "200" Then Throw New Exception(Answer("message"))
            ' The service sends the newest event first; the file keeps the oldest first.
            Dim Lines As New List(Of String)
            For Each Item In Answer("data")
                Lines.Insert(0, Item("time") & " " & Item("context"))
            Next
            System.IO.File.WriteAllLines(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ID" & ID & ".txt", Lines, System.Text.Encoding.GetEncoding("gb2312"))
            If Lines(Lines.Count - 1) <> Slot("Lastest", ID) Then
                SetSlot("Lastest", ID, Lines(Lines.Count - 1)) : FrmStart.SaveTickets(ID) : PushToWeb = True
            End If
            SetSlot("Info", ID, Head & Slot("Lastest", ID) & vbNewLine & vbNewLine)
            LastCheck = Format(Now, "yyyy-MM-dd HH:mm:ss") : FrmStart.SaveLastCheck()
            FrmMain.GB2.Text = "最新物流信息  " & LastCheck
            If Edit IsNot Nothing Then Edit.RefreshTxt(ID)
        Catch ex As Exception
            ' The saved history and Lastest stay; the reason is shown in their place.
            SetSlot("Info", ID, Head & Slot("Lastest", ID) & vbNewLine & "查询失败: " & ex.Message & vbNewLine & vbNewLine)
            If Edit IsNot Nothing Then Edit.Controls.Find("Txt" & ID, True)(0).Text = "查询失败: " & ex.Message
        End Try
        AllInfo = Info1 & Info2 & Info3 & Info4 & Info5
        If FrmMain.Visible = True Then FrmMain.TxtInfoAll.Text = AllInfo
    End Function
End Module
