''' <summary>
''' The on-screen Pashto keyboard: OnScreenKeyboard with AsciiToPashto and Pashto_Manual.txt.
''' </summary>
Public Class KeyboardPashto

    Public Sub New()
        MyBase.New("Pashto", AddressOf AsciiToPashto, AddressOf load_Pashto_keyboard)
        InitializeComponent()
    End Sub
End Class
