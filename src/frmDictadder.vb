''' <summary>
''' Dictionary entry form. Each Urdu input box has its own KeyPress handler with the same body, so a
''' change to one should be copied to the rest.
''' </summary>
Public Class frmDictadder
    Private Sub rtburdumean_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdumean.KeyPress
        ' Backspace is left unconverted so deleting still works; every other key, Enter included,
        ' goes through the mapping.
        If e.KeyChar <> vbBack Then
            ' Setting KeyChar makes the box insert the mapped letter instead of the typed key;
            ' ChrW(AscW(...)) keeps a single character.
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub rtburduword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburduword.KeyPress
        If e.KeyChar <> vbBack Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdupron_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdupron.KeyPress
        If e.KeyChar <> vbBack Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdumurak_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdumurak.KeyPress
        If e.KeyChar <> vbBack Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdulang_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdulang.KeyPress
        If e.KeyChar <> vbBack Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdumutra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdumutra.KeyPress
        If e.KeyChar <> vbBack Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub

End Class
