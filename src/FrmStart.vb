''' <summary>
''' Restores the saved settings and the five tracking slots of ChaKuaiDi from the per-user settings
''' store into Module1's shared fields, then opens FrmMain; the shared Save methods write the same
''' fields back. Loading must finish before FrmMain.Show, because FrmMain's Load queries every slot
''' whose Com is not empty.
''' </summary>
Public Class FrmStart
    Inherits System.Windows.Forms.Form

    ' The fields SaveTickets keeps for each slot.
    Private Shared ReadOnly Fields() As String = {"Com", "ComT", "No", "Lastest", "StartTime", "Remark"}

    ''' <summary>
    ''' Reads the saved state back, shows FrmMain and closes, leaving FrmMain as the program's window.
    ''' </summary>
    Private Sub FrmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetSetting returns text, which the Integer fields take by implicit conversion; each
        ' default matches Module1's starting value, so a first run keeps those.
        Certificated = GetSetting("ChaKuaiDi", "Config", "Certificated", "0")
        AutoStart = GetSetting("ChaKuaiDi", "Config", "AutoStart", "0")
        UseSound = GetSetting("ChaKuaiDi", "Config", "UseSound", "0")
        CheckIntv = GetSetting("ChaKuaiDi", "Config", "CheckIntv", "3")
        CheckTime = GetSetting("ChaKuaiDi", "Config", "CheckTime", "7200")
        ' Info is not among Fields, since PushToWeb rebuilds it; a slot never saved reads back
        ' with an empty Com, which marks it free.
        For ID As Byte = 1 To 5
            For Each Name As String In Fields
                SetSlot(Name, ID, GetSetting("ChaKuaiDi", "ID" & ID, Name, ""))
            Next
        Next
        LastCheck = GetSetting("ChaKuaiDi", "Config", "LastCheck", "")
        FrmMain.Show()
        Me.Close()
    End Sub

    Public Shared Sub SaveConfig()
        SaveSetting("ChaKuaiDi", "Config", "Certificated", Certificated)
        SaveSetting("ChaKuaiDi", "Config", "AutoStart", AutoStart)
        SaveSetting("ChaKuaiDi", "Config", "UseSound", UseSound)
        SaveSetting("ChaKuaiDi", "Config", "CheckIntv", CheckIntv)
        SaveSetting("ChaKuaiDi", "Config", "CheckTime", CheckTime)
    End Sub

    ''' <summary>
    ''' Writes all six Fields of slot ID, empty ones too, so an emptied slot reads back as free on
    ''' the next start.
    ''' </summary>
    Public Shared Sub SaveTickets(ByVal ID As Byte)
        For Each Name As String In Fields
            SaveSetting("ChaKuaiDi", "ID" & ID, Name, Slot(Name, ID))
        Next
    End Sub

    Public Shared Sub SaveLastCheck()
        SaveSetting("ChaKuaiDi", "Config", "LastCheck", LastCheck)
    End Sub
End Class
