Namespace WordEditor
    ''' <summary>
    ''' Character and paragraph formats of the selection of the editor whose window handle it is built
    ''' from. The face or the size changes run by run, so each run keeps its other attributes.
    ''' </summary>
    Public Class Format
        Public Shared ReadOnly [Single] As Integer = 0
        Public Shared ReadOnly OneAndHalf As Integer = 1
        Public Shared ReadOnly [Double] As Integer = 2

        Private ReadOnly box As ExtendedRichTextBox

        Public Sub New(handle As IntPtr)
            box = CType(Control.FromHandle(handle), ExtendedRichTextBox)
        End Sub

        Public WriteOnly Property SelectionFontName As String
            Set(value As String)
                box.ForEachRun(Sub() box.SelectionFont = New Font(value, box.SelectionFont.Size, box.SelectionFont.Style))
            End Set
        End Property

        Public WriteOnly Property SelectionFontSize As Single
            Set(value As Single)
                box.ForEachRun(Sub() box.SelectionFont = New Font(box.SelectionFont.FontFamily, value, box.SelectionFont.Style))
            End Set
        End Property

        Private Const EM_SETPARAFORMAT As Integer = &H447
        Private Const PFM_LINESPACING As Integer = &H100

        ''' <summary>RichEdit's PARAFORMAT2 (188 bytes); only its mask and line-spacing rule are set here.</summary>
        Private Structure PARAFORMAT2
            Public cbSize As Integer
            Public dwMask As Integer
            Public wNumbering As Short
            Public wEffects As Short
            Public dxStartIndent As Integer
            Public dxRightIndent As Integer
            Public dxOffset As Integer
            Public wAlignment As Short
            Public cTabCount As Short
            <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=32)> Public rgxTabs() As Integer
            Public dySpaceBefore As Integer
            Public dySpaceAfter As Integer
            Public dyLineSpacing As Integer
            Public sStyle As Short
            Public bLineSpacingRule As Byte
            Public bOutlineLevel As Byte
            Public wShadingWeight As Short
            Public wShadingStyle As Short
            Public wNumberingStart As Short
            Public wNumberingStyle As Short
            Public wNumberingTab As Short
            Public wBorderSpace As Short
            Public wBorderWidth As Short
            Public wBorders As Short
        End Structure

        Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageW" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByRef lParam As PARAFORMAT2) As IntPtr

        ''' <summary>
        ''' Sets the selection's line-spacing rule (Single, OneAndHalf or Double) with RichEdit's
        ''' paragraph format message. Where user32 is missing (Mono on Linux) the call throws and
        ''' the spacing stays as it was.
        ''' </summary>
        Public Sub SetSelectionLineSpacing(spacing As Integer)
            Dim pf As New PARAFORMAT2
            pf.cbSize = Runtime.InteropServices.Marshal.SizeOf(pf)
            pf.dwMask = PFM_LINESPACING
            pf.bLineSpacingRule = CByte(spacing)
            Try
                SendMessage(box.Handle, EM_SETPARAFORMAT, 0, pf)
            Catch ex As Exception
            End Try
        End Sub
    End Class
End Namespace
