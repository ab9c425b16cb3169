' Spells a whole amount out in words, either in English with South Asian scale words or in Urdu,
' and also formats it with Indian digit grouping. The amount and style are fixed at construction
' and read back through the read-only properties. Convert picks one of two parallel routines by
' style. Each routine drops the sign, splits the digits into an array and walks it from the most
' significant end. A per-position code table picks the scale word for each digit, and the doubled
' spaces left by empty words are collapsed at the end.
Imports System.Text.RegularExpressions
Public Class Converter

    Public Enum ConvertStyle
        SouthAsian
        Urdu
    End Enum

#Region "Private Variable"
    ''' <summary>
    ''' Kept as a Long, so an amount can have more digits than the 15 positions the word conversion
    ''' handles; longer amounts get a fixed message instead of words.
    ''' </summary>
    Private m_amount As Long
    Private m_style As ConvertStyle
#End Region

#Region "Constructor"
    Sub New(ByVal amount As Long, ByVal style As ConvertStyle)
        m_amount = amount
        m_style = style
    End Sub
#End Region


#Region "Private Members and arrays"

    ''' <summary>
    ''' Indexed by one digit value; entry 0 is empty, so a zero digit adds no word.
    ''' </summary>
    Private SingleDigitStringArray() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten"}
    ''' <summary>
    ''' Indexed by a tens digit; reached only for digits 2 to 9, because a 1 in a tens place goes to
    ''' the teen table instead.
    ''' </summary>
    Private DoubleDigitsStringArray() As String = {"", "Ten", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
    ''' <summary>
    ''' Indexed by the units digit that follows a 1 in a tens place, so the digits 1 and 3 give
    ''' entry 3.
    ''' </summary>
    Private TenthDigitStringArray() As String = {"Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}

    ''' <summary>
    ''' Urdu words indexed directly by a value from 0 to 99, because each of these values has its
    ''' own word; entry 0 is empty.
    ''' </summary>
    Private HundredUrduDigitArray() = {"", "ایک", "دو", "تین", "چار", "پانچ", "چھ", "سات", "آٹھ", "نو", "دس", "گیارہ", "بارہ", "تیرہ", "چودہ", "پندرہ", "سولہ", "سترہ", "اٹھارہ", "انیس", "بیس", "اکیس", "بائیس", "تئیس", "چوبیس", "پچیس", "چھبیس", "ستائیس", "اٹھائیس", "انتیس", "تیس", "اکتیس", "بتیس", "تیتیس", "چونتیس", "پنتیس", "چھتیس", "سنتیس", "اٹھتیس", "انتالیس", "چالیس", "اکتالیس", "بیالیس", "تینتالیس", "چوالیس", "پینتالیس", "چھیالیس", "سنتالیس", "اڑتالیس", "انچاس", "پچاس", "اکاون", "باون", "ترپن", "چوون", "پچپن", "چھپن", "ستاون", "اٹھاون", "انسٹھ", "ساٹھ", "اکسٹھ", "باسٹھ", "تریسٹھ", "چونسٹھ", "پینسٹھ", "چھیاسٹھ", "ستاسٹھ", "اٹھسٹھ", "انہتر", "ستر", "اکہتر", "بہتر", "تہتر", "چہتر", "پجھتر", "چھھتر", "ستتر", "اٹھتر", "اناسی", "اسی", "اکاسی", "بیاسی", "تراسی", "چوراسی", "پچاسی", "چھیاسی", "ستاسی", "اٹھاسی", "نواسی", "نوے", "اکانوے", "باونے", "ترانوے", "چورانوے", "پچانوے", "چھیانوے", "ستانوے", "اٹھانوے", "نناوے"}
    Private HigherDigitUrduNumberArray() = {"", "", "سو", "ہزار", "لاکھ", "کروڑ", "ارب", "کھرب", "نیل"}
    ''' <summary>
    ''' Scale words indexed by the first character of a position code minus one; the first two
    ''' entries are empty because the units and tens places carry no scale word.
    ''' </summary>
    Private HigherDigitSouthAsianStringArray() As String = {"", "", "Hundred", "Thousand", "Lakh", "Karod", "Arab", "Kharab", "Neel"}

    ''' <summary>
    ''' One code per digit position counted from the right, so the 15 entries cap the input at 15
    ''' digits. The first character selects the scale word. A two-character code marks the tens
    ''' place of a group, which is read together with the digit after it.
    ''' </summary>
    Private SouthAsianCodeArray() As String = {"1", "22", "3", "4", "42", "5", "52", "6", "62", "7", "72", "8", "82", "9", "92"}
    Private EnglishCodeArray() As String = {"1", "22", "3"}

#End Region

#Region "Functions"

#Region "Converts the number to word"
    ''' <summary>
    ''' A style value outside the enum, such as a cast integer, falls to the empty-string case.
    ''' </summary>
    Public Function Convert() As String
        Select Case Style
            Case ConvertStyle.SouthAsian
                Return SouthAsianStyle()
            Case ConvertStyle.Urdu
                Return UrduStyle()
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

#Region "Formats the number"

    ''' <summary>
    ''' Both styles format with the hi-IN culture, which gives lakh-style grouping such as 12,34,567
    ''' for 1234567.
    ''' </summary>
    Public Function FormatNumber() As String
        Select Case Style
            Case ConvertStyle.SouthAsian
                Return FormatNumberPerLanguage("hi-IN")
            Case ConvertStyle.Urdu
                Return FormatNumberPerLanguage("hi-IN")
            Case Else
                Return Nothing
        End Select
    End Function

#End Region

#End Region

#Region "Private Functions"

    'Main convert function of South Asia
    Private Function SouthAsianStyle()
        Dim Stream As String = Amount.ToString.TrimStart("-"c)
        Dim NumberArray() As Integer
        Dim Code As String = String.Empty
        Dim SingleDigit As Integer = 0
        Dim HigherDigit As String = String.Empty
        Dim Startindex As Integer = 0
        Dim NumberString As String = If(Amount < 0, "Minus ", String.Empty)
        Dim Devider As String = String.Empty
        Dim HigherDigitIndex As Integer = 0
        Dim TenthDigit As Integer

        ' The sign is kept out of the string, since every character of it is parsed as a digit.
        If Amount = 0 Then
            Return "Zero"
        ElseIf Stream.Length > 15 Then
            ' More than 15 digits would index past the end of the code table, so such amounts stop
            ' here; this includes Long.MinValue, which has 19 digits once the sign is trimmed.
            Return "That's too long..."
        End If

        NumberArray = NumberToArray(Stream)

        ' HigherDigitIndex is the current digit's position from the right, and Startindex is its
        ' offset from the left. Trace for 1234567: position 7 (code 52) reads 1 and 2 as Twelve
        ' Lakh. Positions 5 and 4 give Thirty Four Thousand, and the rest give Five Hundred Sixty
        ' Seven.
        For HigherDigitIndex = NumberArray.Length To 1 Step -1
            Startindex = NumberArray.Length - HigherDigitIndex
            SingleDigit = NumberArray(Startindex)
            Code = SouthAsianCodeArray(HigherDigitIndex - 1)
            HigherDigit = HigherDigitSouthAsianStringArray(CInt(Code.Substring(0, 1)) - 1)
            ' Units position: a zero digit appends only the divider and an empty word, and
            ' RemoveSpaces clears the space left behind.
            If Code = "1" Then
                NumberString = NumberString & Devider & SingleDigitStringArray(SingleDigit)
            ElseIf Code.Length = 2 And Not SingleDigit = 0 Then
                TenthDigit = NumberArray(Startindex + 1)
                If SingleDigit = 1 Then
                    NumberString = NumberString & Devider & TenthDigitStringArray(TenthDigit) & " " & HigherDigit
                    ' The teen word already covers the next digit, so the counter is stepped one
                    ' extra position to skip it.
                    HigherDigitIndex = HigherDigitIndex - 1
                ElseIf TenthDigit = 0 Then
                    NumberString = NumberString & Devider & DoubleDigitsStringArray(SingleDigit) & " " & HigherDigit
                Else
                    NumberString = NumberString & Devider & DoubleDigitsStringArray(SingleDigit)
                End If
            Else
                ' Hundreds and whole-group positions; a zero digit skips its scale word too, so
                ' 100000 reads only One Lakh.
                If Not SingleDigit = 0 Then
                    NumberString = NumberString & Devider & SingleDigitStringArray(SingleDigit) & " " & HigherDigit
                End If
            End If
            ' Every word after the first is preceded by a single space.
            Devider = " "
        Next

        Return RemoveSpaces(NumberString)

    End Function

    'Main convert function of Urdu
    Private Function UrduStyle() As String
        Dim Stream As String = Amount.ToString.TrimStart("-"c)
        Dim NumberArray() As Integer
        Dim Code As String = String.Empty
        Dim SingleDigit As Integer = 0
        Dim HigherDigit As String = String.Empty
        Dim Startindex As Integer = 0
        Dim NumberString As String = If(Amount < 0, "منفی ", String.Empty)
        Dim Devider As String = String.Empty
        Dim HigherDigitIndex As Integer = 0
        Dim TenthDigit As Integer
        Dim Ten As Integer

        If Amount = 0 Then
            Return "صفر"
        ElseIf Stream.Length > 15 Then
            Return "میرے بس سے باہر ہے ۔۔۔"
        End If

        NumberArray = NumberToArray(Stream)

        For HigherDigitIndex = NumberArray.Length To 1 Step -1
            Startindex = NumberArray.Length - HigherDigitIndex
            SingleDigit = NumberArray(Startindex)
            Code = SouthAsianCodeArray(HigherDigitIndex - 1)
            HigherDigit = HigherDigitUrduNumberArray(CInt(Code.Substring(0, 1)) - 1)
            If Code = "1" Then
                NumberString = NumberString & Devider & HundredUrduDigitArray(SingleDigit)
            ElseIf Code.Length = 2 And Not SingleDigit = 0 Then
                TenthDigit = NumberArray(Startindex + 1)
                Ten = SingleDigit * 10 + TenthDigit
                NumberString = NumberString & Devider & HundredUrduDigitArray(Ten) & " " & HigherDigit
                ' The units digit is consumed as well, even when it is zero, so the following
                ' position adds nothing.
                HigherDigitIndex = HigherDigitIndex - 1
            Else
                If Not SingleDigit = 0 Then
                    NumberString = NumberString & Devider & HundredUrduDigitArray(SingleDigit) & " " & HigherDigit
                End If
            End If
            Devider = " "
        Next

        Return RemoveSpaces(NumberString)

    End Function

    'Formating the number according to Globalization info, NumberFormat Info
    Private Function FormatNumberPerLanguage(ByVal culterInfoName As String)

        ' A culture created by name can be changed, so its number format can be adjusted before
        ' use.
        Dim customCI As New System.Globalization.CultureInfo(culterInfoName)
        ' Removes the decimal places that the N format would otherwise add.
        customCI.NumberFormat.NumberDecimalDigits = 0
        Return Amount.ToString("N", customCI)

    End Function

    'The helper function to convert given integer into an array
    Private Function NumberToArray(ByVal amountString As String) As Integer()
        ' One slot per character; index 0 holds the most significant digit.
        Dim NumberArray(amountString.Length - 1) As Integer
        For i As Integer = NumberArray.Length To 1 Step -1
            ' Each character is parsed on its own, so the string must hold only digits; this is
            ' why both callers strip the minus sign first.
            NumberArray(i - 1) = CInt(amountString.Substring(i - 1, 1))
        Next
        Return NumberArray
    End Function

    'Clean words of unwanted spaces
    Private Function RemoveSpaces(ByVal word As String) As String
        ' Replaces each non-overlapping pair of spaces with one space and trims the ends, removing
        ' gaps left by empty words for zero digits.
        Dim re As New Regex("  ")
        Return re.Replace(word, " ").Trim()
    End Function

#End Region

#Region "Properties"
    Public ReadOnly Property Amount() As Long
        Get
            Return m_amount
        End Get
    End Property

    Public ReadOnly Property Style() As ConvertStyle
        Get
            Return m_style
        End Get
    End Property

#End Region

End Class
