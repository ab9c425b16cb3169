''' <summary>
''' The on-screen Arabic keyboard: OnScreenKeyboard with AsciiToArabic and Arabic_Manual.txt.
''' </summary>
Public Class KeyboardArabic

    Public Sub New()
        MyBase.New("Arabic", AddressOf AsciiToArabic, AddressOf load_arabic_keyboard)
        InitializeComponent()
    End Sub
End Class
