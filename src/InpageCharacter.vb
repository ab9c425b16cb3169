''' <summary>
''' InPage (.inp) character codes. In the file's text an Urdu letter is two bytes, 4 and its code;
''' a Latin character is one byte of its own code, 13 and the four bytes after it end a paragraph,
''' and 9 is a tab.
''' </summary>
Public Class InpageCharacter
    ''' <summary>
    ''' The letters, in the order of the Urdu alphabet from alif (129) to do-chashmi heh (167).
    ''' </summary>
    Public Shared ip2uc As New Dictionary(Of Integer, String) From {
        {&H81, "ا"}, {&H82, "ب"}, {&H83, "پ"}, {&H84, "ت"}, {&H85, "ٹ"}, {&H86, "ث"}, {&H87, "ج"},
        {&H88, "چ"}, {&H89, "ح"}, {&H8A, "خ"}, {&H8B, "د"}, {&H8C, "ڈ"}, {&H8D, "ذ"}, {&H8E, "ر"},
        {&H8F, "ڑ"}, {&H90, "ز"}, {&H91, "ژ"}, {&H92, "س"}, {&H93, "ش"}, {&H94, "ص"}, {&H95, "ض"},
        {&H96, "ط"}, {&H97, "ظ"}, {&H98, "ع"}, {&H99, "غ"}, {&H9A, "ف"}, {&H9B, "ق"}, {&H9C, "ک"},
        {&H9D, "گ"}, {&H9E, "ل"}, {&H9F, "م"}, {&HA0, "ن"}, {&HA1, "ں"}, {&HA2, "و"}, {&HA3, "ء"},
        {&HA4, "ی"}, {&HA5, "ے"}, {&HA6, "ہ"}, {&HA7, "ھ"}}

    ''' <summary>
    ''' The same codes with the Arabic forms that frminpage also gives the [ar_s] spans: kaf, yeh
    ''' and heh for the Urdu keheh, farsi yeh, goal heh and do-chashmi heh.
    ''' </summary>
    Public Shared ip2auc As Dictionary(Of Integer, String) = ip2uc.ToDictionary(
        Function(c) c.Key,
        Function(c) c.Value.Replace("ک", "ك").Replace("ی", "ي").Replace("ہ", "ه").Replace("ھ", "ه"))

    ''' <summary>
    ''' Codes that follow byte 7. It holds none, so a 7 ends the text block.
    ''' </summary>
    Public Shared ip2puc As New Dictionary(Of Integer, String)

    ''' <summary>
    ''' The text block starts at the first Urdu letter, a 4 followed by a known code. Without one
    ''' the start is past the end, and nothing is read.
    ''' </summary>
    Public Shared Function findStartPosition(data As Byte()) As Integer
        For pos As Integer = 0 To data.Length - 2
            If data(pos) = 4 AndAlso ip2uc.ContainsKey(data(pos + 1)) Then
                Return pos
            End If
        Next
        Return data.Length
    End Function

    ''' <summary>
    ''' Returns the last byte of the block that starts at startPos: the block runs on while its
    ''' bytes read as text, and ends before the first byte that does not (another byte below 32,
    ''' or a 4 or 7 whose code is not in the tables).
    ''' </summary>
    Public Shared Function findEndPosition(data As Byte(), startPos As Integer) As Integer
        Dim pos As Integer = startPos
        Do While pos < data.Length
            Dim b As Byte = data(pos)
            If b = 4 Or b = 7 Then
                If pos + 1 >= data.Length Then Exit Do
                If b = 4 AndAlso Not ip2uc.ContainsKey(data(pos + 1)) Then Exit Do
                If b = 7 AndAlso Not ip2puc.ContainsKey(data(pos + 1)) Then Exit Do
                pos += 2
            ElseIf b = &HD Then
                pos += 5
            ElseIf b = 9 Or b > &H1F Then
                pos += 1
            Else
                Exit Do
            End If
        Loop
        Return Math.Min(pos, data.Length) - 1
    End Function
End Class

''' <summary>
''' While updatechecker is set, frminpage hands its converted text to updatedtext (and clears
''' the flag) instead of putting it into the editor.
''' </summary>
Public Class updatehelper
    Public Shared updatechecker As Boolean
    Public Shared updatedtext As String
End Class
