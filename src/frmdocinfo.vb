' Shows statistics for the text returned by return_rtb (characters, lines, words, and the size of
' the file named by the selected tab's Tag) and lists its distinct words in RichTextBox1. The load
' handler fills the labels, then starts a timer that builds the word list and the comma-delimited
' text in mystr. Moving the mouse over the list records the word under the pointer in myword.
' Clicking then shows how often that word occurs in mystr.
Imports System.Text
Imports System.Text.RegularExpressions

Public Class frmdocinfo
    ''' <summary>
    ''' Holds the cleaned document text, later comma-separated; Timer1_Tick builds it and each click
    ''' searches it.
    ''' </summary>
    Dim mystr As String
    ''' <summary>
    ''' Holds the word under the mouse in RichTextBox1; mouse move sets it and click reads it. The
    ''' set_word parameter of the same name hides it.
    ''' </summary>
    Dim myword As String

    ''' <summary>
    ''' Removes Arabic-script diacritics and punctuation one character at a time, so words differing
    ''' only in marks or punctuation compare equal. If an exception occurs, the function returns
    ''' Nothing.
    ''' </summary>
    Function set_word(ByVal myword As String)
        Try
            myword = Replace(myword, "ُ", "")
            myword = Replace(myword, "ّ", "")
            myword = Replace(myword, "ْ", "")
            myword = Replace(myword, "ٰ", "")
            myword = Replace(myword, "َ", "")
            myword = Replace(myword, "ِ", "")
            myword = Replace(myword, "ؕ", "")
            myword = Replace(myword, "ً", "")
            myword = Replace(myword, "'", "")
            myword = Replace(myword, Chr(34), "")
            myword = Replace(myword, "؟", "")
            myword = Replace(myword, "٫", "")
            myword = Replace(myword, "?", "")
            myword = Replace(myword, "/", "")
            myword = Replace(myword, "\", "")
            myword = Replace(myword, ":", "")
            myword = Replace(myword, ";", "")
            myword = Replace(myword, "-", "")
            myword = Replace(myword, "۔", "")
            myword = Replace(myword, ".", "")
            myword = Replace(myword, "،", "")
            myword = Replace(myword, "!", "")
            myword = Replace(myword, "@", "")
            myword = Replace(myword, "$", "")
            myword = Replace(myword, "%", "")
            myword = Replace(myword, "^", "")
            myword = Replace(myword, "&", "")
            myword = Replace(myword, "*", "")
            myword = Replace(myword, "(", "")
            myword = Replace(myword, ")", "")
            myword = Replace(myword, "_", "")
            myword = Replace(myword, "-", "")
            myword = Replace(myword, "=", "")
            myword = Replace(myword, "+", "")
            myword = Replace(myword, "[", "")
            myword = Replace(myword, "]", "")
            myword = Replace(myword, "{", "")
            myword = Replace(myword, "}", "")
            Return myword
        Catch ex As Exception

        End Try
         
    End Function

    ''' <summary>
    ''' Counts whole items only, because the lookarounds require a comma on both sides: searching
    ''' ",a,ab,a," for "a" gives 2, not 3. Escape makes punctuation in the word match literally.
    ''' Empty or Nothing text gives 0.
    ''' </summary>
    Function InstanceCount(ByVal StringToSearch As String, _
           ByVal StringsToFind As String) As Long

        If StringToSearch = Nothing Then
            InstanceCount = 0
        Else
            Dim regex As New System.Text.RegularExpressions.Regex("(?<=,)" + System.Text.RegularExpressions.Regex.Escape(StringsToFind) + "(?=,)")
            Dim match = regex.Matches(StringToSearch)
            InstanceCount = CLng(match.Count.ToString)
        End If

    End Function

    ''' <summary>
    ''' Counts runs of non-whitespace, so "one  two" plus a line break plus "three" gives 3 whatever
    ''' the gaps are.
    ''' </summary>
    Function CountWord(ByVal value As String)
        Dim collection As MatchCollection = Regex.Matches(value, "\S+")
        Return collection.Count
    End Function

    Sub get_info()
        If Check_rtb() = True Then
            Dim myfrm As Object
            myfrm = return_rtb()
            lblchracters.Text = myfrm.TextLength & " Chracters"
            lbllines.Text = myfrm.Lines.Length & " Lines"

            ' The loop divides by 1024 until the value is under 1024 or the last suffix is
            ' reached. 1,536,000 bytes becomes 1500 KB, then about 1.46, shown as "1.46 MB".
            Dim Suffix As String() = New String() {"B", "KB", "MB", "GB"}
            If IO.File.Exists(CStr(frmMain.FATabS.SelectedItem.Tag)) Then
                Dim num As Double = New System.IO.FileInfo(CStr(frmMain.FATabS.SelectedItem.Tag)).Length
                Dim Place As Integer = 0

                While num >= 1024 AndAlso Place + 1 < Suffix.Length
                    Place += 1
                    num /= 1024.0F
                End While

                lblfilesize.Text = String.Format("{0:0.##} {1}", num, Suffix(Place))

            End If
            lbltotalwords.Text = CountWord(myfrm.Text) & " Words"

        End If


    End Sub
    Private Sub frmdocinfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.RightToLeft = Windows.Forms.RightToLeft.Yes
        get_info()
        ' The timer builds the word list and disables itself only after a tick where Check_rtb
        ' returns True, so it keeps retrying until then.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Check_rtb() = True Then
            ' Line feeds become spaces so words on separate lines split apart. The padding spaces
            ' added next later become the outer commas.
            mystr = Replace(return_rtb.Text, vbLf, " ")
            mystr = " " & set_word(mystr) & " "
            Dim words As String() = mystr.Split(New Char() {" "c})
            Dim filtered As New List(Of String)()
            For Each word As String In words
                If word <> (vbCrLf) Then
                    If word <> ("") Then
                        ' Keeps only the first occurrence, so the list shows each distinct word
                        ' once, in reading order.
                        If Not filtered.Contains(word) Then
                            filtered.Add(word)
                        End If
                    End If

                End If

            Next
            RichTextBox1.Lines = filtered.ToArray()

            ' Commas replace spaces so each word sits between commas, which InstanceCount's
            ' comma-bounded match relies on; the leading and trailing spaces added above give the
            ' first and last words their commas.
            mystr = Replace(mystr, " ", ",")
            Timer1.Enabled = False
        End If
    End Sub
    

    Private Sub RichTextBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseClick
        ' The count is for the last word recorded by MouseMove. Until the timer has built mystr,
        ' the count is 0.
        ToolTip1.Show(InstanceCount(mystr, myword), RichTextBox1)
    End Sub

    Private Sub RichTextBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseMove
        Dim index As Integer = RichTextBox1.GetCharIndexFromPosition(e.Location)
        If index = 0 Then
            Return
        End If


        ' nextSpace is the offset of the first whitespace after the pointer's index. prevSpace is
        ' the position of the last whitespace before it, or 0 when there is none. For "ab cd", a
        ' line break, then "ef", at index 3 both are 2, so Substring(2, 3) gives " cd", trimmed to
        ' "cd".
        Dim nextSpace As Integer = New Regex("[\s$]{1}").Match(RichTextBox1.Text.Substring(index)).Index
        Dim noSpace As Boolean = Not New Regex("\s").IsMatch(RichTextBox1.Text.Substring(index))
        Dim prevSpace As Integer = New Regex("[\s^]{1}", RegexOptions.RightToLeft).Match(RichTextBox1.Text.Substring(0, index)).Index

        ' When no whitespace follows the index, the word runs to the end of the text.
        If noSpace Then
            myword = RichTextBox1.Text.Substring(prevSpace).Trim()
        Else
            myword = RichTextBox1.Text.Substring(prevSpace, index - prevSpace + nextSpace).Trim()
        End If

    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
    End Sub
End Class
