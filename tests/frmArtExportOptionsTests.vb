Imports Syvoza.slStock
Imports Xunit

''' <summary>
''' Each test first confirms or cancels a dialog through Valider or Rouvrir, because check-box
''' choices carry over from one opening of the dialog to the next, so an earlier OK sets the
''' starting state that the test then checks.
''' </summary>
Public Class frmArtExportOptionsTests

    ' Shows the dialog as the stock program does; act drives it from Shown and closes it.
    Private Shared Function Montrer(ByVal act As Action(Of frmArtExportOptions)) As frmArtExportOptions
        ' act runs inside the modal loop of ShowDialog, so any exception it throws is caught into
        ' err and rethrown once ShowDialog returns, which lets a failed assertion fail the test.
        Dim frm As New frmArtExportOptions, err As Exception = Nothing
        AddHandler frm.Shown, Sub()
                                  Try
                                      act(frm)
                                  Catch ex As Exception
                                      err = ex
                                  End Try
                                  ' If act left the dialog open, Close ends the modal loop so
                                  ' ShowDialog returns instead of blocking, and a dialog closed
                                  ' this way reports Cancel, as Job5 asserts.
                                  If frm.DialogResult = DialogResult.None Then frm.Close()
                              End Sub
        frm.ShowDialog()
        If err IsNot Nothing Then Throw err
        ' ShowDialog does not dispose the form, so tests can still read its controls and export
        ' properties after it closes.
        Return frm
    End Function

    Private Shared Function Valider(ByVal bStock As Boolean, ByVal bMag As Boolean) As frmArtExportOptions
        Return Montrer(Sub(f)
                           ' A non-empty file name lets OK close the dialog, so the check-box
                           ' values given here become the state that the next opening starts from.
                           f.ucExportFile.FileName = "articles.csv"
                           f.chkExportStock.Checked = bStock
                           f.chkExportStockMag.Checked = bMag
                           f.btOK.PerformClick()
                       End Sub)
    End Function

    Private Shared Function Rouvrir() As frmArtExportOptions
        ' Cancelling right away shows what the dialog loads when it opens without storing anything
        ' new.
        Return Montrer(Sub(f) f.btCancel.PerformClick())
    End Function

    <Fact>
    Public Sub Job1_OKRendLesOptionsChoisies()
        Dim frm = Valider(True, True)
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal("articles.csv", frm.ExportFileName)
        Assert.True(frm.ExportStock And frm.ExportStockMag)
    End Sub

    <Fact>
    Public Sub Job3_DetailParMagasinActifSeulementAvecLesStocks()
        ' Stocks off and per-store detail on are stored, so the next opening starts with the
        ' detail box checked but disabled.
        Valider(False, True)
        Dim bActifOuverture, bActifAvecStocks As Boolean
        Dim frm = Montrer(Sub(f)
                              bActifOuverture = f.chkExportStockMag.Enabled
                              f.chkExportStock.Checked = True
                              bActifAvecStocks = f.chkExportStockMag.Enabled
                              f.chkExportStock.Checked = False
                          End Sub)
        Assert.False(bActifOuverture)
        Assert.True(bActifAvecStocks)
        ' The detail box keeps its check while disabled, yet ExportStockMag reads False because
        ' stocks are off.
        Assert.True(frm.chkExportStockMag.Checked)
        Assert.False(frm.ExportStockMag)
    End Sub

    <Fact>
    Public Sub Job4_OKMemoriseLesCasesEtAnnulerRien()
        ' The stored state is stocks on and detail off. The cancelled changes below must leave it
        ' unchanged, which is checked after Rouvrir.
        Valider(True, False)
        Dim frm = Montrer(Sub(f)
                              f.chkExportStock.Checked = False
                              f.chkExportStockMag.Checked = True
                              f.btCancel.PerformClick()
                          End Sub)
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        frm = Rouvrir()
        Assert.True(frm.chkExportStock.Checked And frm.chkExportStockMag.Enabled)
        Assert.False(frm.chkExportStockMag.Checked)
    End Sub

    <Fact>
    Public Sub Job5_OKRefuseUnNomDeFichierVide()
        ' Everything is stored off, so an unchecked stock box after Rouvrir shows that the refused
        ' OK stored nothing.
        Valider(False, False)
        Dim resultatOK As DialogResult, bCaseAtteinte As Boolean
        Dim frm = Montrer(Sub(f)
                              f.chkExportStock.Checked = True
                              f.btOK.PerformClick()
                              ' The file field is expected to open empty here, so OK must leave
                              ' DialogResult at None and keep the dialog open.
                              resultatOK = f.DialogResult
                              f.ucExportFile.Focus()
                              ' Moving focus from the empty file field to a check box must still
                              ' succeed, because only OK checks the fields.
                              f.chkExportStockMag.Focus()
                              bCaseAtteinte = f.ActiveControl Is f.chkExportStockMag
                              f.Close()
                          End Sub)
        Assert.Equal(DialogResult.None, resultatOK)
        Assert.True(bCaseAtteinte)
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        Assert.False(Rouvrir().chkExportStock.Checked)
    End Sub
End Class
