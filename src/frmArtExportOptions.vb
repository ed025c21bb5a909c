' A dialog that hands its caller an export file name and two stock flags, saving and restoring
' both checkboxes through the shared dialog option manager.
Imports Syvoza.slBase

Public Class frmArtExportOptions
    Inherits Syvoza.slBase.frmBaseDlg
    Friend ReadOnly Property ExportFileName() As String
        Get
            Return ucExportFile.FileName
        End Get
    End Property

    Friend ReadOnly Property ExportStock() As Boolean
        Get
            Return chkExportStock.Checked
        End Get
    End Property

    Friend ReadOnly Property ExportStockMag() As Boolean
        Get
            ' Reports StockMag as set only when stock export is also checked, so a checked but
            ' disabled StockMag box reads False.
            Return chkExportStock.Checked And chkExportStockMag.Checked
        End Get
    End Property


    Protected Overrides Sub SaveDialogOptions()
        gDialogOptMgr.SetOption(Me, chkExportStock)
        gDialogOptMgr.SetOption(Me, chkExportStockMag)
    End Sub

    Protected Overrides Sub LoadDialogOptions()
        gDialogOptMgr.GetOption(Me, chkExportStock, False)
        gDialogOptMgr.GetOption(Me, chkExportStockMag, False)
        ' Syncs the enabled state with the loaded stock setting, as the CheckedChanged handler
        ' does.
        chkExportStockMag.Enabled = chkExportStock.Checked
    End Sub

    Private Sub chkExportStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExportStock.CheckedChanged
        chkExportStockMag.Enabled = chkExportStock.Checked
    End Sub
End Class
