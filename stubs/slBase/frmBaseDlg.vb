' Replaces the slBase library: base dialog that loads its options when it opens and stores them on OK.
Public Class frmBaseDlg
    Inherits Form

    Protected Overridable Sub LoadDialogOptions()
    End Sub

    Protected Overridable Sub SaveDialogOptions()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Fields are checked on OK only: Mono ignores AutoValidate, so buttons and boxes other than OK must not validate.
        For Each ctl As Control In Controls
            If TypeOf ctl Is ButtonBase AndAlso ctl IsNot AcceptButton Then ctl.CausesValidation = False
        Next
        LoadDialogOptions()
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If DialogResult = DialogResult.OK Then
            e.Cancel = Not ValidateChildren()
            If Not e.Cancel Then SaveDialogOptions()
        Else
            ' Mono validates on the close box too: only OK checks the fields.
            e.Cancel = False
        End If
        MyBase.OnFormClosing(e)
    End Sub
End Class
