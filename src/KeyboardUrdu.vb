''' <summary>
''' The on-screen Urdu keyboard: OnScreenKeyboard with AsciiToUrdu and Urdu_Manual.txt.
''' </summary>
Public Class KeyboardUrdu

    Public Sub New()
        MyBase.New("Urdu", AddressOf AsciiToUrdu, AddressOf load_urdu_keyboard)
        InitializeComponent()
    End Sub
End Class
