''' <summary>
''' The on-screen keyboard shared by the Urdu, Arabic, Pashto, Sindhi and Hindi forms. It builds one
''' button per key of a US layout, labels each through the script's AsciiToX for the Shift layer
''' on screen, and a click types the label into return_rtb. The right-click menu edits one key and
''' saves the whole layout to Keyboards\&lt;language&gt;_Manual.txt, or deletes that file to go back
''' to the default.
''' </summary>
Public Class OnScreenKeyboard
    Inherits Form

    ''' <summary>
    ''' The keys row by row (13, 13, 11 and 10 keys), unshifted and shifted at the same index.
    ''' </summary>
    Private Const LowerKeys As String = "`1234567890-=qwertyuiop[]\asdfghjkl;'zxcvbnm,./"
    Private Const UpperKeys As String = "~!@#$%^&*()_+QWERTYUIOP{}|ASDFGHJKL:""ZXCVBNM<>?"
    Private ReadOnly RowStart() As Integer = {0, 13, 26, 37, 47}
    Private ReadOnly RowLeft() As Integer = {14, 70, 89, 108}

    Private ReadOnly language As String
    Private ReadOnly asciiTo As Func(Of Integer, String)
    Private ReadOnly loadKeyboard As Action
    Private ReadOnly keys(LowerKeys.Length - 1) As Button
    Private ReadOnly keyMenu As New ContextMenuStrip
    Private shifted As Boolean

    ''' <summary>
    ''' language names the layout file (Urdu gives Urdu_Manual.txt), asciiTo is the script's
    ''' AsciiToX and loadKeyboard its load_X_keyboard, run again after the file changes.
    ''' </summary>
    Public Sub New(language As String, asciiTo As Func(Of Integer, String), loadKeyboard As Action)
        Me.language = language
        Me.asciiTo = asciiTo
        Me.loadKeyboard = loadKeyboard
        Font = New Font("Arial", 14.25!)
        ClientSize = New Size(607, 180)
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False
        TopMost = True
        keyMenu.Items.Add("Edit", Nothing, AddressOf EditKey)
        keyMenu.Items.Add("Reset Keyboard", Nothing, AddressOf ResetKeyboard)

        For row As Integer = 0 To 3
            For i As Integer = RowStart(row) To RowStart(row + 1) - 1
                keys(i) = AddKey(RowLeft(row) + (i - RowStart(row)) * 37, 16 + row * 30, 37, "", AddressOf TypeKey)
                keys(i).ContextMenuStrip = keyMenu
            Next
        Next
        AddKey(495, 16, 93, "Back Space", AddressOf BackSpace)
        AddKey(14, 106, 93, "Shift", AddressOf ShiftKey)
        AddKey(478, 106, 112, "Shift", AddressOf ShiftKey)
        AddKey(164, 136, 224, "", AddressOf SpaceKey)
        ShowLayer()
    End Sub

    Private Function AddKey(x As Integer, y As Integer, width As Integer, text As String, click As EventHandler) As Button
        Dim btn As New Button With {.Location = New Point(x, y), .Size = New Size(width, 30), .Text = text, .UseMnemonic = False}
        AddHandler btn.Click, click
        Controls.Add(btn)
        Return btn
    End Function

    ''' <summary>
    ''' Labels every key from the layer on screen. The label is what a click types.
    ''' </summary>
    Private Sub ShowLayer()
        Dim layer As String = If(shifted, UpperKeys, LowerKeys)
        For i As Integer = 0 To keys.Length - 1
            keys(i).Text = asciiTo(AscW(layer(i)))
        Next
    End Sub

    Private Sub TypeKey(sender As Object, e As EventArgs)
        If (Check_rtb() <> True) Then Exit Sub
        return_rtb.SelectedText = sender.Text
    End Sub

    Private Sub SpaceKey(sender As Object, e As EventArgs)
        If (Check_rtb() <> True) Then Exit Sub
        return_rtb.SelectedText = " "
    End Sub

    ''' <summary>
    ''' Clears the selection, or the character before the caret when nothing is selected.
    ''' </summary>
    Private Sub BackSpace(sender As Object, e As EventArgs)
        If (Check_rtb() <> True) Then Exit Sub
        Dim rtb = return_rtb()
        If rtb.SelectionLength = 0 AndAlso rtb.SelectionStart > 0 Then rtb.Select(rtb.SelectionStart - 1, 1)
        rtb.SelectedText = ""
    End Sub

    Private Sub ShiftKey(sender As Object, e As EventArgs)
        shifted = Not shifted
        ShowLayer()
    End Sub

    ''' <summary>
    ''' frmeditkeyboard edits the right-clicked key through CurrentKeyboardBtn. When its text
    ''' changed, every key of both layers is written as "k=value": the layer on screen from the
    ''' labels, the other from the layout now loaded. The layout is then loaded again.
    ''' </summary>
    Private Sub EditKey(sender As Object, e As EventArgs)
        Dim before As String = keyMenu.SourceControl.Text
        CurrentKeyboardBtn = keyMenu.SourceControl
        Dim frmedit As New frmeditkeyboard
        frmedit.ShowDialog()
        If CurrentKeyboardBtn.Text = before Then Exit Sub

        Dim layout As New System.Text.StringBuilder
        For i As Integer = 0 To keys.Length - 1
            layout.Append(LowerKeys(i) & "=" & If(shifted, asciiTo(AscW(LowerKeys(i))), keys(i).Text) & vbCrLf)
            layout.Append(UpperKeys(i) & "=" & If(shifted, keys(i).Text, asciiTo(AscW(UpperKeys(i)))) & vbCrLf)
        Next
        Try
            IO.Directory.CreateDirectory(keyboardspath)
            IO.File.WriteAllText(keyboardspath & language & "_Manual.txt", layout.ToString, System.Text.Encoding.UTF8)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        loadKeyboard()
        ShowLayer()
    End Sub

    Private Sub ResetKeyboard(sender As Object, e As EventArgs)
        IO.File.Delete(keyboardspath & language & "_Manual.txt")
        loadKeyboard()
        ShowLayer()
    End Sub
End Class
