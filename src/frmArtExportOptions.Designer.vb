<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArtExportOptions
    Inherits Syvoza.slBase.frmBaseDlg

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ucExportFile = New Syvoza.slTools.ucFileSelector
        Me.chkExportStock = New System.Windows.Forms.CheckBox
        Me.chkExportStockMag = New System.Windows.Forms.CheckBox
        Me.btCancel = New System.Windows.Forms.Button
        Me.btOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ucExportFile
        '
        Me.ucExportFile.CustomFilter = Nothing
        Me.ucExportFile.FileName = ""
        Me.ucExportFile.FileSelectionType = Syvoza.slTools.ucFileSelector.TypeRecherche.Ecrire
        Me.ucExportFile.Filter = Syvoza.slTools.ucFileSelector.FilterType.CSV
        Me.ucExportFile.InitialDir = Syvoza.slTools.ucFileSelector.RepertoirInitial.Rien
        Me.ucExportFile.IsOptional = False
        Me.ucExportFile.Location = New System.Drawing.Point(13, 13)
        Me.ucExportFile.LongDesc = "Nom du fichier"
        Me.ucExportFile.MinimumSize = New System.Drawing.Size(525, 34)
        Me.ucExportFile.Name = "ucExportFile"
        Me.ucExportFile.ShortDesc = ""
        Me.ucExportFile.Size = New System.Drawing.Size(578, 34)
        Me.ucExportFile.TabIndex = 0
        '
        'chkExportStock
        '
        Me.chkExportStock.AutoSize = True
        Me.chkExportStock.Location = New System.Drawing.Point(13, 69)
        Me.chkExportStock.Name = "chkExportStock"
        Me.chkExportStock.Size = New System.Drawing.Size(169, 24)
        Me.chkExportStock.TabIndex = 1
        Me.chkExportStock.Text = "Exporter les stocks"
        Me.chkExportStock.UseVisualStyleBackColor = True
        '
        'chkExportStockMag
        '
        Me.chkExportStockMag.AutoSize = True
        Me.chkExportStockMag.Location = New System.Drawing.Point(230, 69)
        Me.chkExportStockMag.Name = "chkExportStockMag"
        Me.chkExportStockMag.Size = New System.Drawing.Size(244, 24)
        Me.chkExportStockMag.TabIndex = 2
        Me.chkExportStockMag.Text = "Exporter le détail par magasin"
        Me.chkExportStockMag.UseVisualStyleBackColor = True
        '
        'btCancel
        '
        Me.btCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCancel.Location = New System.Drawing.Point(387, 116)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(99, 34)
        Me.btCancel.TabIndex = 3
        Me.btCancel.Text = "Annuler"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'btOK
        '
        Me.btOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btOK.Location = New System.Drawing.Point(503, 116)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(88, 34)
        Me.btOK.TabIndex = 4
        Me.btOK.Text = "OK"
        Me.btOK.UseVisualStyleBackColor = True
        '
        'frmArtExportOptions
        '
        Me.AcceptButton = Me.btOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btCancel
        Me.ClientSize = New System.Drawing.Size(613, 162)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.chkExportStockMag)
        Me.Controls.Add(Me.chkExportStock)
        Me.Controls.Add(Me.ucExportFile)
        Me.Name = "frmArtExportOptions"
        Me.Text = "Options d'export"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ucExportFile As Syvoza.slTools.ucFileSelector
    Friend WithEvents chkExportStock As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportStockMag As System.Windows.Forms.CheckBox
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents btOK As System.Windows.Forms.Button
End Class
