''' <summary>
''' Lets the user pick the current date or time in one of nine formats and insert it into the active
''' rich text box, in Urdu when frmMain.btnurdu is checked. Loading fills the list in the same order
''' in both branches, and the Urdu branch passes each value through urdudate. Double-clicking an
''' item or pressing Insert writes the selected item's text over the selection of return_rtb once
''' Check_rtb succeeds.
''' </summary>
Public Class frmDateTime

    ''' <summary>
    ''' Translates by plain text substitution: each English weekday, month and AM/PM marker is
    ''' replaced in turn, so it only has an effect when the current culture produces those English
    ''' words. VB Replace defaults to a binary compare, so matching is case-sensitive. The parameter
    ''' is a String, so Date and Integer arguments arrive already converted to their default string
    ''' form. If a replacement throws, the catch falls through and returns the text with the
    ''' substitutions made so far.
    ''' </summary>
    Function urdudate(ByVal inputdate As String)
        Try
            inputdate = Replace(inputdate, "Saturday", "ہفتہ")
            inputdate = Replace(inputdate, "Sunday", "اتوار")
            inputdate = Replace(inputdate, "Monday", "سوموار")
            inputdate = Replace(inputdate, "Tuesday", "منگل")
            inputdate = Replace(inputdate, "Wednesday", "بدھ")
            inputdate = Replace(inputdate, "Thursday", "جمعرات")
            inputdate = Replace(inputdate, "Friday", "جمعہ")
            'Months
            inputdate = Replace(inputdate, "January", "جنوری")
            inputdate = Replace(inputdate, "February", "فروری")
            inputdate = Replace(inputdate, "March", "مارچ")
            inputdate = Replace(inputdate, "April", "اپریل")
            inputdate = Replace(inputdate, "May", "مئی")
            inputdate = Replace(inputdate, "June", "جون")
            inputdate = Replace(inputdate, "July", "جولائی")
            inputdate = Replace(inputdate, "August", "اگست")
            inputdate = Replace(inputdate, "September", "ستمبر")
            inputdate = Replace(inputdate, "October", "اکتوبر")
            inputdate = Replace(inputdate, "November", "نومبر")
            inputdate = Replace(inputdate, "December", "دسمبر")
            'AM/PM
            inputdate = Replace(inputdate, "PM", "شام")
            inputdate = Replace(inputdate, "AM", "صبح")

            Return inputdate
        Catch ex As Exception

        End Try
        Return inputdate
    End Function


    Private Sub frmDateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstDateTime.Items.Clear()
        ' Right-to-left layout is turned on for the Urdu items and explicitly turned off for the
        ' English ones.
        If frmMain.btnurdu.Checked = True Then
            lstDateTime.RightToLeft = Windows.Forms.RightToLeft.Yes

            lstDateTime.Items.Add(urdudate(Date.Now.ToLongDateString))

            lstDateTime.Items.Add(urdudate(Date.Now))
            lstDateTime.Items.Add(urdudate(Date.Now.ToString("MMMM d, yyyy")))
            lstDateTime.Items.Add(urdudate(Date.Now.ToString("MMMM d")))
            lstDateTime.Items.Add(urdudate(Date.Today))
            lstDateTime.Items.Add(urdudate(Date.Now.ToLongTimeString))

            lstDateTime.Items.Add(urdudate(Date.Now.ToString("MM-dd-yy")))
            lstDateTime.Items.Add(urdudate(Date.Now.ToShortTimeString))

            ' The year contains no names to replace, so it passes through urdudate unchanged apart
            ' from becoming a string.
            lstDateTime.Items.Add(urdudate(Date.Now.Year))
        Else
            lstDateTime.RightToLeft = Windows.Forms.RightToLeft.No

            lstDateTime.Items.Add(Date.Now.ToLongDateString)

            lstDateTime.Items.Add(Date.Now)
            lstDateTime.Items.Add(Date.Now.ToString("MMMM d, yyyy"))
            lstDateTime.Items.Add(Date.Now.ToString("MMMM d"))
            lstDateTime.Items.Add(Date.Today)
            lstDateTime.Items.Add(Date.Now.ToLongTimeString)

            lstDateTime.Items.Add(Date.Now.ToString("MM-dd-yy"))
            lstDateTime.Items.Add(Date.Now.ToShortTimeString)

            lstDateTime.Items.Add(Date.Now.Year)

        End If
    End Sub

    Private Sub lstDateTime_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDateTime.DoubleClick
        If (Check_rtb() = True) Then
            If lstDateTime.SelectedItem IsNot Nothing Then
                return_rtb.selectedtext = lstDateTime.SelectedItem.ToString
            End If
        End If
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        If (Check_rtb() = True) Then
            If lstDateTime.SelectedItem IsNot Nothing Then
                return_rtb.selectedtext = lstDateTime.SelectedItem.ToString
            End If
        End If
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub lstDateTime_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
