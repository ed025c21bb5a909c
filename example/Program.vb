Imports Syvoza.slStock

' Shows the export options dialog as the stock program does and prints what it reads after OK.
Module Program
    <STAThread>
    Sub Main()
        Using frm As New frmArtExportOptions
            If frm.ShowDialog() = DialogResult.OK Then
                Console.WriteLine("ExportFileName: " & frm.ExportFileName)
                Console.WriteLine("ExportStock: " & frm.ExportStock)
                Console.WriteLine("ExportStockMag: " & frm.ExportStockMag)
            Else
                Console.WriteLine("Export annulé")
            End If
        End Using
    End Sub
End Module
