''' <summary>
''' The on-screen Hindi keyboard: OnScreenKeyboard with Ascii2Hindi and Hindi_Manual.txt.
''' </summary>
Public Class KeyboardHindi

    Public Sub New()
        MyBase.New("Hindi", AddressOf Ascii2Hindi, AddressOf load_hindi_keyboard)
        InitializeComponent()
    End Sub
End Class
