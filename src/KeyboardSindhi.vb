''' <summary>
''' The on-screen Sindhi keyboard: OnScreenKeyboard with AsciiToSindhi and Sindhi_Manual.txt.
''' </summary>
Public Class KeyboardSindhi

    Public Sub New()
        MyBase.New("Sindhi", AddressOf AsciiToSindhi, AddressOf load_Sindhi_keyboard)
        InitializeComponent()
    End Sub
End Class
