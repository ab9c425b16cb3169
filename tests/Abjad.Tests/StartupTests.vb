Imports Abjad

Public Class StartupTests
    <Fact>
    Public Sub MainWindowShowsWithAnEditorInItsFirstTab()
        Dim shown = OnUi(Function() Main.Visible)
        Assert.True(shown)
        Dim editor = OnUi(Function() Main.FATabS.Items(0).Controls.OfType(Of ExtendedRichTextBox)().FirstOrDefault())
        Assert.NotNull(editor)
    End Sub
End Class
