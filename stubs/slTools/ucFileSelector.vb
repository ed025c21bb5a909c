' Replaces the slTools library: a labelled file name field with a browse button.
Public Class ucFileSelector
    Inherits UserControl

    Public Enum TypeRecherche
        Ecrire
    End Enum

    Public Enum FilterType
        CSV
    End Enum

    Public Enum RepertoirInitial
        Rien
    End Enum

    Private ReadOnly lblDesc As New Label With {.Dock = DockStyle.Left, .AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly txtFile As New TextBox With {.Dock = DockStyle.Fill}
    Private WithEvents btBrowse As New Button With {.Dock = DockStyle.Right, .Text = "..."}
    Private ReadOnly errFile As New ErrorProvider

    Public Property CustomFilter As String
    Public Property FileSelectionType As TypeRecherche
    Public Property Filter As FilterType
    Public Property InitialDir As RepertoirInitial
    Public Property IsOptional As Boolean
    Public Property ShortDesc As String

    Public Sub New()
        Controls.AddRange(New Control() {txtFile, lblDesc, btBrowse})
    End Sub

    ' Mono scales the size but not the designer's MinimumSize, which would push the button out of the dialog.
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        MinimumSize = New Size(CInt(MinimumSize.Width * factor.Width), CInt(MinimumSize.Height * factor.Height))
        MyBase.ScaleControl(factor, specified)
    End Sub

    Public Property LongDesc As String
        Get
            Return lblDesc.Text
        End Get
        Set(ByVal value As String)
            lblDesc.Text = value
        End Set
    End Property

    Public Property FileName As String
        Get
            Return txtFile.Text
        End Get
        Set(ByVal value As String)
            txtFile.Text = value
        End Set
    End Property

    Private Sub btBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btBrowse.Click
        Using dlg As New SaveFileDialog With {.FileName = FileName}
            dlg.Filter = If(CustomFilter, "Fichiers CSV (*.csv)|*.csv")
            If dlg.ShowDialog(Me) = DialogResult.OK Then FileName = dlg.FileName
        End Using
    End Sub

    Private Sub ucFileSelector_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Validating
        e.Cancel = Not IsOptional AndAlso FileName = ""
        errFile.SetError(Me, If(e.Cancel, LongDesc & " : à renseigner", ""))
    End Sub
End Class
