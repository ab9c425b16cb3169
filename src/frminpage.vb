''' <summary>
''' Turns a file's bytes into Unicode text and cleans that text according to the form's check boxes
''' and script radio buttons. Inpage2Unicode reads the file into my_binaryData, InpageIntoUnicode
''' decodes those bytes into FinalOutPut, and correctiion rewrites FinalOutPut step by step.
''' correctiion then hands the result to updatehelper or to the rich text box that GloalFun returns.
''' FinalOutPut is the state the decoder and the clean-up share, so correctiion must run only after
''' InpageIntoUnicode has filled it. Button1_Click drives this path for the selected tab of frmMain
''' and closes the form once conversion succeeds.
''' </summary>
Public Class frminpage
    ''' <summary>
    ''' Holds the text from decoding until correctiion delivers it; it is emptied at the end of
    ''' correctiion.
    ''' </summary>
    Dim FinalOutPut As String
    ''' <summary>
    ''' Gates the hamza and spacing rules in correctiion; it starts True and nothing shown here
    ''' changes it.
    ''' </summary>
    Dim UseNecessarySetting As Boolean = True
    ''' <summary>
    ''' Raw bytes of the last file read by Inpage2Unicode, which InpageIntoUnicode decodes.
    ''' </summary>
    Public my_binaryData As Byte()

    ''' <summary>
    ''' Rewrites FinalOutPut in a fixed order, and later steps rely on earlier ones: the heh and waw
    ''' hamza merges also see any ئ made by the hamza rules before them.
    ''' </summary>
    Public Sub correctiion()
        Dim SeqI As New System.Text.StringBuilder
        Dim pattern1, pattern2, pattern3, pattern4, pattern5, pattern7, pattern8, pattern9, pattern10, pattern11, pattern12, pattern13, pattern14 As String
        Dim pattern16 As String
        pattern1 = "[ًٌٍَُِّْٰٖٕٗۡ٘ٝ]"   'IPGV
        ' Matches a digit followed by one or more digits or the signs - / + × ÷ % and comma, so a
        ' number with its separators is one match; pattern2 uses extended digits and pattern3
        ' Arabic-Indic ones.
        pattern2 = "[۰۱۲۳۴۵۶۷۸۹][۰۱۲۳۴۵۶۷۸۹\-/+×÷%,]+" 'UNOU
        pattern3 = "[٠١٢٣٤٥٦٧٨٩][٠١٢٣٤٥٦٧٨٩\-/+×÷%,]+"    'EN Group
        pattern4 = "([^۰۱۲۳۴۵۶۷۸۹])([\-])([۰۱۲۳۴۵۶۷۸۹]+)" 'UNOU
        pattern5 = "([^٠١٢٣٤٥٦٧٨٩])([\-])([٠١٢٣٤٥٦٧٨٩]+)"    'EN Group
        pattern7 = "[۰۱۲۳۴۵۶۷۸۹][۰۱۲۳۴۵۶۷۸۹]+"
        pattern8 = "[٠١٢٣٤٥٦٧٨٩][٠١٢٣٤٥٦٧٨٩]+"
        pattern9 = "([ابپتٹثجچحخدڈذرڑزژسشصضطظعغفقکكگلمنوئیےؤهۀةأـآيھإہۃںڅځډړږښګڼېۍ])" 'AURDUC
        pattern10 = "([ًٌٍَُِّْٰٖٕٗۡٓٔ٘ٝ])"  'IPGV
        pattern11 = "([^ابپتٹثجچحخدڈًٌٍَُِّْٰٖٕٗۡٓٔ٘ٝذرڑزژسشصضطظعغفقکكگلمنوئیےؤهۀةأـآيھإہۃںڅځډړږښګڼېۍ])" 'AURDUNONE
        ' The patterns built from pattern9 and pattern10 number their groups in order; in
        ' pattern14, $1 is the hamza, $2 the mark and $3 the letter.
        pattern12 = "(ں)" & pattern9
        pattern13 = "(ء)" & pattern9
        pattern14 = "(ء)" & pattern10 & pattern9
        pattern16 = "(ء)" & pattern10 & pattern10 & pattern9

        If chkRDoubleSpace.Checked = True Then
            ' Two or more spaces become one, e.g. "a   b" gives "a b".
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "[ ]+[ ]", " ") 'Removing Double Space
        End If
        If chkRKashida.Checked = True Then
            FinalOutPut = Replace(FinalOutPut, "ـ", "") 'Removing Kashida Sign
        End If
        If chkRErabs.Checked = True Then
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern1, "")  'Removing Erabs
        End If
        '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        If chkRDigits.Checked = True And chkReverseSSign.Checked = True And chkThousSeparator.Checked = True Then
            Dim match1 As System.Text.RegularExpressions.MatchCollection
            Dim str As String
            If rbtnArabic.Checked = True Then
                match1 = System.Text.RegularExpressions.Regex.Matches(FinalOutPut, pattern3)
            Else
                match1 = System.Text.RegularExpressions.Regex.Matches(FinalOutPut, pattern2)
            End If

            ' Each replacement has the same length as its match, so the indices of later matches,
            ' taken from the unchanged input, still point to the right place; "۱۲۳" becomes "۳۲۱".
            For Each num In match1

                ' A trailing slash stays at the end: "۱۲/" becomes "۲۱/".
                If num.ToString().EndsWith("/") Then
                    str = num.Value
                    str = str.Remove(str.Length - 1, 1)
                    str = StrReverse(str) & "/"

                    FinalOutPut = FinalOutPut.Remove(num.Index, num.Length) 'after this use ending index
                    FinalOutPut = FinalOutPut.Insert(num.Index, str)
                Else

                    FinalOutPut = FinalOutPut.Remove(num.Index, num.Length) 'after this use ending index
                    FinalOutPut = FinalOutPut.Insert(num.Index, StrReverse(num.Value)) 'Matched Text
                End If
            Next
        ElseIf chkRDigits.Checked = True And chkThousSeparator.Checked = False Then
            Dim match1 As System.Text.RegularExpressions.MatchCollection
            Dim str As String
            ' Only the Arabic option picks Arabic-Indic digits here; both other options use extended
            ' digits.
            If rbtnArabic.Checked = False Then
                match1 = System.Text.RegularExpressions.Regex.Matches(FinalOutPut, pattern7)
            Else
                match1 = System.Text.RegularExpressions.Regex.Matches(FinalOutPut, pattern8)
            End If

            For Each num In match1

                If num.ToString().EndsWith("/") Then
                    str = num.Value
                    str = str.Remove(str.Length - 1, 1)
                    str = StrReverse(str) & "/"

                    FinalOutPut = FinalOutPut.Remove(num.Index, num.Length) 'after this use ending index
                    FinalOutPut = FinalOutPut.Insert(num.Index, str)
                Else

                    FinalOutPut = FinalOutPut.Remove(num.Index, num.Length) 'after this use ending index
                    FinalOutPut = FinalOutPut.Insert(num.Index, StrReverse(num.Value)) 'Matched Text
                End If
            Next
        End If

        ' A minus between a non-digit and a digit run moves behind the run: "x-۱۲" becomes "x۱۲-".
        ' A minus at the very start has no preceding character and is not moved.
        If rbtnArabic.Checked = True Then
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern5, "$1$3$2")
        Else
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern4, "$1$3$2")
        End If

        If UseNecessarySetting = True Then
            ' "/=" becomes "=/".
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "(/)(=)", "$2$1")
            ' A space is put between ں and a following letter.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern12, "$1 $2")
            ' Of two hamzas in a row the first becomes ئ; the second one can then still be changed
            ' by the next rule if a letter follows.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "(ء)(ء)", "ئ$2")
            ' A hamza before a letter, or before one or two marks and then a letter (next two
            ' lines), becomes ئ and the rest is kept.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern13, "ئ$2")
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern14, "ئ$2$3")
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, pattern16, "ئ$2$3$4")
            ' A doubled sukun is reduced to one.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "ْْ", "ْ")
            If rbtnArabic.Checked = False Then
                ' Outside Arabic mode a space goes between ي and a following letter; in
                ' Urdu-Arabic mode it is taken out again inside Arabic spans below.
                FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "(ي)" & pattern9, "$1 $2")
            End If
        End If

        If chkQuotMarks.Checked = True Then
            ' Swapping goes through a marker because a direct replace would turn both marks into
            ' the same one; the marker text must not already be in the document.
            FinalOutPut = Replace(FinalOutPut, "’", "[qUoT_CnGe_&]") 'First Quotation Mark into a temporary marker
            FinalOutPut = Replace(FinalOutPut, "‘", "’")  'Second Quotation Mark into the first one
            FinalOutPut = Replace(FinalOutPut, "[qUoT_CnGe_&]", "‘")  'Temporary marker back into the second one
        End If
        If chkRoundBracket.Checked = True Then
            ' Swaps opening and closing round brackets in the same three steps, for the same
            ' reason.
            FinalOutPut = Replace(FinalOutPut, "(", "[BrA_CnGe_&]") 'Opening bracket into a temporary marker
            FinalOutPut = Replace(FinalOutPut, ")", "(")  'Closing bracket into (
            FinalOutPut = Replace(FinalOutPut, "[BrA_CnGe_&]", ")")  'Temporary marker into )
        End If
        If chkHehHamza.Checked = True Then
            ' Merges ئ and a following ہ into one character, including any ئ made by the hamza
            ' rules above.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "ئہ", "ۂ") 'Change Heh to U+06C2
        End If
        If chkWawHamza.Checked = True Then
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "ئو", "ؤ") 'Change Waw to U+0624
        End If
        If chkBariYee.Checked = True Then
            ' ے is changed only when a letter follows it, so a word-final ے stays.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "(ے)" & pattern9, "ی$2") 'Change large ye to small ye u+06cc
        End If
        If chkYearSign.Checked = True Then
            ' Puts the U+0601 sign before the heh or the hamza that preceded it.
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "(ھ)(\u0601)", "$2$1") 'Change Year Sign Along with Heh do Chotihay
            FinalOutPut = System.Text.RegularExpressions.Regex.Replace(FinalOutPut, "(ء)(\u0601)", "$2$1") 'Change Year Sign Along with Hamza
        End If
        If chkGeneralMistake.Checked = True Then
            FinalOutPut = Replace(FinalOutPut, "ۂ", "ۂ") 'Heh and UOF 06C2
            FinalOutPut = Replace(FinalOutPut, "ؤ", "ؤ") 'waw and Uof 0624
            FinalOutPut = Replace(FinalOutPut, "أ", "أ")
            FinalOutPut = Replace(FinalOutPut, "إ", "إ")
            FinalOutPut = Replace(FinalOutPut, "آ", "آ")
            ' Replaces that three-letter sequence with the single ligature character.
            FinalOutPut = Replace(FinalOutPut, "للہ", "ﷲ")
        End If
        ' In Urdu-Arabic mode, text between [ar_s] and [ar_e] markers is changed to Arabic letter
        ' and digit forms; the n-th start marker is paired with the n-th end marker.
        If rbtnUrduArabic.Checked = True Then
            ' Handle Arabic Starting & Ending Index with [ar_s] & [ar_e] In txt file.
            Dim Arabic_Starting, Arabic_Ending As System.Text.RegularExpressions.MatchCollection
            Arabic_Starting = System.Text.RegularExpressions.Regex.Matches(FinalOutPut, "\[ar_s\]")
            Arabic_Ending = System.Text.RegularExpressions.Regex.Matches(FinalOutPut, "\[ar_e\]")
            ' Unequal counts skip every span; equal counts of zero give empty arrays and the loop
            ' does nothing.
            If Arabic_Starting.Count = Arabic_Ending.Count Then
                Dim start_index(Arabic_Starting.Count - 1) As Integer
                Dim end_index(Arabic_Ending.Count - 1) As Integer
                Dim cun2 As Integer = 0
                Dim Replaced_string As String 'String
                Replaced_string = String.Empty
                For Each str2 As System.Text.RegularExpressions.Match In Arabic_Starting
                    start_index(cun2) = str2.Index
                    cun2 = cun2 + 1
                Next
                cun2 = 0
                For Each ens As System.Text.RegularExpressions.Match In Arabic_Ending
                    end_index(cun2) = ens.Index
                    cun2 = cun2 + 1
                Next
                ' start_index and end_index are read once before this loop, so the pairs are taken
                ' from last to first; a span that changes length then shifts no pair still to come.
                For i = start_index.Length - 1 To 0 Step -1
                    ' The span starts at the [ar_s] marker and ends just before [ar_e]; both
                    ' markers stay in the text.
                    Replaced_string = FinalOutPut.Substring(start_index(i), end_index(i) - start_index(i))
                    'مکمل عربی کی لیے
                    Replaced_string = Replace(Replaced_string, "ک", "ك")
                    Replaced_string = Replace(Replaced_string, "ۂ", "ۀ")
                    Replaced_string = Replace(Replaced_string, "ی", "ي")
                    Replaced_string = Replace(Replaced_string, "ہ", "ه")
                    Replaced_string = Replace(Replaced_string, "ھ", "ه")
                    Replaced_string = Replace(Replaced_string, "ۃ", "ة")
                    Replaced_string = Replace(Replaced_string, "۔", ".")
                    Replaced_string = Replace(Replaced_string, "ْ", "ۡ")
                    Replaced_string = Replace(Replaced_string, "۰", "٠")
                    Replaced_string = Replace(Replaced_string, "۱", "١")
                    Replaced_string = Replace(Replaced_string, "۲", "٢")
                    Replaced_string = Replace(Replaced_string, "۳", "٣")
                    Replaced_string = Replace(Replaced_string, "۴", "٤")
                    Replaced_string = Replace(Replaced_string, "۵", "٥")
                    Replaced_string = Replace(Replaced_string, "۶", "٦")
                    Replaced_string = Replace(Replaced_string, "۷", "٧")
                    Replaced_string = Replace(Replaced_string, "۸", "٨")
                    Replaced_string = Replace(Replaced_string, "۹", "٩")

                    ' Takes out the space that the ي rule above inserted before a letter, since ی
                    ' has just become ي.
                    Replaced_string = System.Text.RegularExpressions.Regex.Replace(Replaced_string, "(ي )" & pattern9, "ي$2")

                    FinalOutPut = FinalOutPut.Remove(start_index(i), end_index(i) - start_index(i))
                    FinalOutPut = FinalOutPut.Insert(start_index(i), Replaced_string)
                Next
            Else
                ' Shown once, and no span is converted.
                MsgBox("Some '[ar_s]' or '[ar_e]' are missing")
            End If
        End If
        ' Refresh repaints the form so the new caption shows while the text is handed over.
        Button1.Text = "Opening ..."
        Me.Refresh()
        ' This is for update
        If updatehelper.updatechecker Then
            updatehelper.updatedtext = FinalOutPut
            updatehelper.updatechecker = False
        ElseIf GloalFun.Check_rtb() = True Then
            GloalFun.return_rtb().Text = FinalOutPut
        End If

        ' Clears the converted text from the form once it is delivered.
        FinalOutPut = ""
    End Sub


    ''' <summary>
    ''' Decodes my_binaryData between the start and end positions found by InpageCharacter; the
    ''' result is empty if neither the Urdu options nor Arabic is selected.
    ''' </summary>
    Private Function InpageIntoUnicode() As String

        Dim my_startPosGenral As Integer = 0
        Dim my_stopPosGenral As Integer = my_binaryData.Length - 1
        Dim str_builder As New System.Text.StringBuilder
        my_startPosGenral = InpageCharacter.findStartPosition(my_binaryData)
        my_stopPosGenral = InpageCharacter.findEndPosition(my_binaryData, my_startPosGenral)

        ' Both Urdu options decode with the ip2uc table; Arabic uses ip2auc, and both use ip2puc
        ' for the byte 7 prefix.
        If rbtnUrdu.Checked = True Or rbtnUrduArabic.Checked = True Then
            For cntr As Integer = my_startPosGenral To my_stopPosGenral Step 1
                ' Byte 4 is a prefix: the next byte is looked up in the table and both bytes are
                ' used up, as the loop adds 1 after cntr is raised.
                If (my_binaryData(cntr) = 4) Then
                    str_builder.Append(InpageCharacter.ip2uc.Item(Convert.ToInt32(my_binaryData(cntr + 1))))
                    cntr = cntr + 1
                ElseIf (my_binaryData(cntr) = 7) Then
                    str_builder.Append(InpageCharacter.ip2puc.Item(Convert.ToInt32(my_binaryData(cntr + 1))))
                    cntr = cntr + 1
                ElseIf (my_binaryData(cntr) = &HD) Then
                    str_builder.Append(vbCrLf)
                    cntr = cntr + 4
                ElseIf (my_binaryData(cntr) = &H9) Then
                    str_builder.Append(vbTab)
                ElseIf ((255 > my_binaryData(cntr) And my_binaryData(cntr) > &H1F)) Then
                    str_builder.Append(Chr(my_binaryData(cntr)))
                End If
            Next cntr
        ElseIf rbtnArabic.Checked = True Then
            For cntr As Integer = my_startPosGenral To my_stopPosGenral Step 1
                If (my_binaryData(cntr) = 4) Then
                    str_builder.Append(InpageCharacter.ip2auc.Item(Convert.ToInt32(my_binaryData(cntr + 1))))
                    cntr = cntr + 1
                ElseIf (my_binaryData(cntr) = 7) Then
                    str_builder.Append(InpageCharacter.ip2puc.Item(Convert.ToInt32(my_binaryData(cntr + 1))))
                    cntr = cntr + 1
                ElseIf (my_binaryData(cntr) = &HD) Then
                    str_builder.Append(vbCrLf)
                    cntr = cntr + 4
                ElseIf (my_binaryData(cntr) = &H9) Then
                    str_builder.Append(vbTab)
                ElseIf ((256 > my_binaryData(cntr) And my_binaryData(cntr) > &H1F)) Then
                    str_builder.Append(Chr(my_binaryData(cntr)))
                End If
            Next cntr
        End If

        Return str_builder.ToString()
    End Function

    ''' <summary>
    ''' Any failure while reading or converting is caught, shown in a message and returned as False,
    ''' so the editor keeps its old text.
    ''' </summary>
    Public Function Inpage2Unicode(ByVal my_sourceFName As String) As Boolean
        Try
            Dim fi As New System.IO.FileInfo(my_sourceFName)
            ' The file length sets how many bytes ReadBytes takes, so the whole file is read at
            ' once.
            Dim num As Long = fi.Length
            Dim fs As New System.IO.FileStream(my_sourceFName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim br As New System.IO.BinaryReader(fs)

            my_binaryData = br.ReadBytes(CType(num, Integer))

            br.Close()
            fs.Close()

            ' Decoding must come first because correctiion works on FinalOutPut.
            FinalOutPut = InpageIntoUnicode()

            correctiion()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Searches the controls of frmMain's selected tab for an ExtendedRichTextBox; the text
        ' itself reaches the editor through correctiion.
        For Each g As Control In CType(frmMain.FATabS.SelectedItem, Control).Controls
            If TypeOf g Is ExtendedRichTextBox Then
                Dim rtb As Object = g
                Dim caption As String = Button1.Text
                Button1.Text = "Converting ..."
                Me.Refresh()
                ' On failure the old caption comes back and the form stays open.
                If Not Inpage2Unicode(inpagefile) Then
                    Button1.Text = caption
                    Exit Sub
                End If
                inpagefile = ""
                ' Set late-bound through Object so the editor counts the new text as a change;
                ' then the form is closed.
                rtb.Modified = True

                Me.Close()
            End If
        Next

    End Sub
End Class
