' Replaces the slBase library: the check boxes of each dialog, stored per user with SaveSetting.
Public Module modDialogOptions
    Public ReadOnly gDialogOptMgr As New clsDialogOptMgr
End Module

Public Class clsDialogOptMgr
    Private Const APP_NAME As String = "Syvoza"

    Public Sub SetOption(ByVal frm As Form, ByVal chk As CheckBox)
        SaveSetting(APP_NAME, frm.Name, chk.Name, CStr(chk.Checked))
    End Sub

    Public Sub GetOption(ByVal frm As Form, ByVal chk As CheckBox, ByVal bDefault As Boolean)
        chk.Checked = CBool(GetSetting(APP_NAME, frm.Name, chk.Name, CStr(bDefault)))
    End Sub
End Class
