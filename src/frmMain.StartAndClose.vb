' Sets up the main editor window and handles its shutdown. The constructor places the color
' buttons, the language switcher and a table-size picker into ribbon hosts. The Load handler then
' opens a first tab, fills the digit lists, opens any command-line files and joins the clipboard
' viewer chain. It also uses a tmp.tmp marker file to decide whether to show frmCrashReporter.
' OnLoad and OnFormClosing read and rewrite the recent-files file from m_clsMRU. Closing the
' window only hides it to the tray until close_app2 sets Closeapp, which happens only after every
' tab is saved or discarded without a Cancel. WndProc keeps the clipboard chain link in
' nextClipboardViewer, the same field Load fills.
Option Explicit On
Option Compare Binary

Imports System.Drawing.Color
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Design
Imports System.Drawing.Text

Imports System.Collections.CollectionBase

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.ComponentModel.TypeConverter
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.LicenseProvider

Imports System.Threading.Thread
Imports System.Windows

Imports System.IO

Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Xml.XPath
Imports System.Media
Imports AutocompleteMenuNS
Imports ExpTreeLib
Imports FarsiLibrary.Win

Imports Microsoft.Win32.SafeHandles

Imports NHunspell
Imports System.Reflection.Emit
Imports System.Collections.Concurrent
Imports System.Security

Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

#Region "Variables"
    ''' <summary>
    ''' Text-color and highlight split buttons, both placed on colorts, which the constructor shows
    ''' inside ribbon group 8 through a RibbonHost.
    ''' </summary>
    Private btnbackcolor1 As New ToolStripSplitButton
    Private btntxtcolor1 As New ToolStripSplitButton
    Private colorts As New ToolStrip
#End Region

#Region "منوی اصلی"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        InitLists()

        ' Add your initialization code after the InitializeComponent() call.
        MenuToolStrip.Visible = False

        ' With the grip hidden and no docking, the strip shows only its two buttons inside the
        ' host instead of stretching to fill it.
        colorts.GripStyle = ToolStripGripStyle.Hidden
        colorts.Dock = DockStyle.None
        ' The split buttons reuse the existing CTtextcolor and CTbackcolor menus as their
        ' drop-downs, so picking a color goes through those menus' own handlers.
        btntxtcolor1.DropDown = CTtextcolor
        btntxtcolor1.Image = My.Resources.fontcolor16
        btnbackcolor1.DropDown = CTbackcolor
        btnbackcolor1.Image = My.Resources.hilight16
        colorts.Items.Add(btntxtcolor1)
        colorts.Items.Add(btnbackcolor1)

        Dim with3 As New RibbonHost

        with3.HostedControl = colorts
        Me.RibbonItemGroup8.Items.Add(with3)

        ' The language combo gets its own undocked toolstrip, sized to the combo's width, so
        ' hostlangswitcher shows just the combo.
        Dim ts As New ToolStrip
        ts.Dock = DockStyle.None
        ts.Items.Add(Langswitchercbo)
        ts.GripStyle = ToolStripGripStyle.Hidden
        ts.Width = Langswitchercbo.Width
        hostlangswitcher.HostedControl = ts

        ' Choosing a size in this picker raises TableSizeSelected, which
        ' Selector_TableSizeSelected turns into an RTF table.
        Dim Selector As New TableSizeControl
        Selector.CellSize = 15

        AddHandler Selector.TableSizeSelected, AddressOf Selector_TableSizeSelected

        hosttable.HostedControl = Selector
    End Sub


    ''' <summary>
    ''' Above 1024 pixels of form width the style gallery shows 5 items per row in large mode,
    ''' otherwise 1. For example, 1280 gives 5, while exactly 1024 gives 1.
    ''' </summary>
    Sub set_lststyles_size()
        If Me.Width > 1024 Then
            lststyles.ItemsWideInLargeMode = 5
        Else
            lststyles.ItemsWideInLargeMode = 1
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        set_lststyles_size()
    End Sub

    ''' <summary>
    ''' Inserts a table at the current selection only when Check_rtb reports an editor. Columns and
    ''' rows come from the picker and are clamped to at least 2. The cell width is read from
    ''' txttablewidth and falls back to 600 when that text is not numeric or not positive. Example:
    ''' picking 3 by 4 with an empty box calls tablertf(3, 4, 600).
    ''' </summary>
    Private Sub Selector_TableSizeSelected(ByVal sender As Object, ByVal e As TableSizeEventArgs)
        Dim tableHeight, tableWidth, cellw As Integer

        If Check_rtb() = True Then
            tableWidth = e.SelectedSize.Width
            tableHeight = e.SelectedSize.Height
            If IsNumeric(txttablewidth.TextBoxText) = True Then cellw = CType(txttablewidth.TextBoxText, Integer)
            If tableWidth <= 0 Then
                tableWidth = 2
            End If

            'Sets the minimum table Height.
            If tableHeight <= 0 Then
                tableHeight = 2
            End If
            If cellw <= 0 Then cellw = 600
            return_rtb.SelectedRtf = tablertf(tableWidth, tableHeight, cellw)

        End If

    End Sub

    ''' <summary>
    ''' The whole body sits in one Try with an empty Catch, so an exception at any step silently
    ''' skips every later step, including loadComplete and the marker file.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            load_settings()

            New_TAB()
            FATabS.Items.Remove(testItem)

            ' Myformat is bound to the window handle that return_rtb gives at this point, after
            ' New_TAB has made the first tab.
            Myformat = New WordEditor.Format(return_rtb.Handle)
            'دیسپلے ٹائم وائزاور پروگرام کے لیے ہندی اعداد
            ChrHindi.AddRange(Chrhi.Split(","))
            'دیسپلے ٹائم وائزاور پروگرام کے لیے انگریزی اعداد
            ChrEnglish.AddRange(Chren.Split(","))
            'دیسپلے ٹائم وائزاور پروگرام کے لیے اردو اعداد
            ChrUrdu.AddRange(Chrur.Split(","))
            'دیسپلے ٹائم وائزاور پروگرام کے لیے عربی اعداد
            ChrArabic.AddRange(Chrar.Split(","))
            'دیسپلے ٹائم وائزاور پروگرام کے لیے سندھی اعداد
            ChrSindhi.AddRange(Chrsi.Split(","))
            'دیسپلے ٹائم وائزاور پروگرام کے لیے پشتو اعداد
            ChrPashto.AddRange(ChrPa.Split(","))

            CMSimagetool.RightToLeft = Windows.Forms.RightToLeft.No

            ' The editor starts with a notice, and a second paragraph with install instructions is
            ' appended only when font_exist says the named font is not installed.
            return_rtb.text = "ابجد کو ڈاؤنلوڈ کرنے کا شکریہ۔ یہ عارضی اشاعت ہے، اس میں خامیاں ہو سکتی ہیں۔ ابجد کو مزید بہتر بنانے کے لیے ان خامیوں کی رپورٹ کریں۔ "
            If font_exist("UrduLink") = False Then
                return_rtb.appendtext(vbCrLf & "یہ ابجد کا پورٹ ایبل ورژن ہے اس کو انسٹال کرنے کی ضرورت نہیں۔ اس میں عارضی طور پر اردو لنک فونٹ استعمال کیا گیا ہے جو اس اشاعت کے نسخے میں شامل ہے۔ برائے مہربانی پہلے فانٹ کو انسٹال کریں اور سافٹ وئیر کو دوبارہ چلائیں۔ فانٹ انسٹال کرنے لیے UrduLink.ttf فائل کو ""C:\Windows\Fonts"" کے فولڈر میں کاپی کر دیں۔")
            End If
            If My.Application.CommandLineArgs.Count > 0 Then
                ' Each command-line argument is handed to open_File as a path, one after another.
                For Each arg In My.Application.CommandLineArgs
                    open_File(return_rtb, arg)
                Next
            End If
            ' The handle SetClipboardViewer returns is the next viewer in the clipboard chain,
            ' kept in nextClipboardViewer. Where user32 is missing (Mono on Linux) the call throws:
            ' the clipboard dictionary then stays unjoined and the start goes on.
            Try
                nextClipboardViewer = CType(SetClipboardViewer(CInt(Me.Handle)), IntPtr)
            Catch ex As Exception
            End Try
            loadComplete = True
            ' If tmp.tmp already exists at start, frmCrashReporter is shown and the marker is left
            ' in place. Otherwise the marker is created, making tmpFilesPath first when that
            ' folder is absent.
            If System.IO.File.Exists(tmpFilesPath & "tmp.tmp") = True Then
                Dim rd As New frmCrashReporter()
                rd.Show(Me)
            Else
                If System.IO.Directory.Exists(tmpFilesPath) Then
                    System.IO.File.Create(tmpFilesPath & "tmp.tmp")
                Else
                    System.IO.Directory.CreateDirectory(tmpFilesPath)
                    System.IO.File.Create(tmpFilesPath & "tmp.tmp")
                End If
            End If
            Me.TopMost = False
        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)

        ' MyBase.OnLoad raises Load, so frmMain_Load has finished before the recent-files list is
        ' read.
        MyBase.OnLoad(e)

        If System.IO.File.Exists(MRUPath) Then
            Dim sLines() As String = System.IO.File.ReadAllLines(MRUPath)

            ' Blank lines, paths no longer on disk and repeated paths are skipped, so m_clsMRU
            ' holds each existing file once, in file order.
            For Each sTxt As String In sLines
                If Not String.IsNullOrEmpty(sTxt) Then
                    If System.IO.File.Exists(sTxt) Then
                        If Not m_clsMRU.Contains(sTxt) Then
                            m_clsMRU.Add(sTxt)
                        End If
                    End If
                End If
            Next
        End If

        If m_clsMRU.Count > 0 Then
            UpdateMRU()
        End If

    End Sub

    ''' <summary>
    ''' Unless Closeapp is True, closing is cancelled and the form is minimized, hidden and left
    ''' reachable through NotifyIcon1.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Closeapp = False Then
            e.Cancel = True
            If Me.WindowState <> FormWindowState.Minimized Then Me.WindowState = FormWindowState.Minimized
            If Me.Visible Then Me.Visible = False
            If NotifyIcon1.Visible = False Then NotifyIcon1.Visible = True

        End If
    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        ' MyBase.OnFormClosing raises FormClosing first. The recent-files file below is therefore
        ' rewritten even when frmMain_FormClosing cancels the close and only hides to the tray.
        MyBase.OnFormClosing(e)

        ' The file is deleted and rebuilt with one path per line in m_clsMRU order. With an empty
        ' list it is simply removed, and OnLoad then finds nothing.
        If System.IO.File.Exists(MRUPath) Then
            System.IO.File.Delete(MRUPath)
        End If

        For Each sTxt As String In m_clsMRU
            System.IO.File.AppendAllText(MRUPath, sTxt + ControlChars.NewLine)
        Next

    End Sub

    ''' <summary>
    ''' The two clipboard-chain messages handled here never reach MyBase.WndProc, while every other
    ''' message does. Any exception is swallowed.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        Try

            Select Case m.Msg

                Case &H308
                    ' The message is first passed to the next viewer, so windows later in the
                    ' chain still get it, and only then is DisplayClipboardData run.
                    SendMessage(nextClipboardViewer, m.Msg, m.WParam, m.LParam)
                    DisplayClipboardData()

                Case &H30D
                    ' If the window leaving the chain is this window's stored successor, LParam
                    ' becomes the new successor. Otherwise the notice is forwarded down the chain.
                    If m.WParam = nextClipboardViewer Then

                        nextClipboardViewer = m.LParam
                    Else

                        SendMessage(nextClipboardViewer, m.Msg, m.WParam, m.LParam)
                    End If
                Case Else
                    MyBase.WndProc(m)
            End Select
        Catch ex As Exception
        End Try

    End Sub

    Sub close_app2()
        Try
            ' The tabs are copied first because RemoveTab changes FATabS.Items, which cannot be
            ' changed while a For Each is walking it.
            Dim liste As New List(Of FarsiLibrary.Win.FATabStripItem)
            For Each x As FarsiLibrary.Win.FATabStripItem In FATabS.Items
                liste.Add(x)
            Next

            For Each FATab1 As FarsiLibrary.Win.FATabStripItem In liste
                ' Each tab is made the selected one because return_rtb2, save_file and
                ' RemoveTab(FATabS.SelectedItem) all act on the selected tab.
                FATabS.SelectedItem = FATab1
                ' Translation and image tabs are checked through return_rtb2 with SelectedPanel
                ' set to False. Choosing No removes the tab and skips the control loop below
                ' through Continue For.
                If FATabS.SelectedItem.Title.StartsWith("|Translation|") Or FATabS.SelectedItem.Title.StartsWith("|Image") Then

                    SelectedPanel = False
                    Dim rtb As RichTextBox = return_rtb2()
                    If rtb.Modified Then

                        Select Case MessageBox.Show(FATabS.SelectedItem.Title & " is not saved do you want to save it?", "Un Saved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                            Case vbYes
                                save_file(return_rtb2, FATabS)
                                write_history()
                            Case vbNo
                                write_history()
                                FATabS.RemoveTab(FATabS.SelectedItem)
                                Continue For
                            Case vbCancel
                                ' Cancel stops the whole shutdown: the remaining tabs stay open
                                ' and Closeapp False keeps later close attempts going to the tray.
                                Closeapp = False
                                Exit Sub
                        End Select
                    End If
                End If

                For Each rtb As Control In FATabS.SelectedItem.Controls

                    If TypeOf rtb Is ExtendedRichTextBox Then
                        Dim rtb2 As RichTextBox = rtb
                        ' An unmodified editor is closed without asking, after write_history.
                        If rtb2.Modified Then

                            Select Case MessageBox.Show(FATabS.SelectedItem.Title & " is not saved do you want to save it?", "Un Saved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                                Case vbYes
                                    save_file(return_rtb2, FATabS)
                                    write_history()
                                Case vbNo
                                    write_history()
                                    FATabS.RemoveTab(FATabS.SelectedItem)
                                Case vbCancel
                                    Closeapp = False
                                    Exit Sub
                            End Select

                        Else
                            write_history()
                            FATabS.RemoveTab(FATabS.SelectedItem)
                        End If

                    End If
                Next

            Next
            ' This is reached only when no prompt was cancelled. Setting Closeapp first lets
            ' frmMain_FormClosing allow the close that Application.Exit starts.
            Closeapp = True
            Delete_tmp_files()
            My.Settings.Save()
            Application.Exit()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Sub file_closer()
        ' Acts only when Check_rtb2 finds an editor. Its seven event handlers are detached before
        ' the tab is removed, so the removed editor no longer calls into this form.
        If Check_rtb2() = True Then
            write_history()
            Dim rtb As ExtendedRichTextBox = return_rtb2()
            RemoveHandler rtb.KeyPress, AddressOf RTB_KeyPress
            RemoveHandler rtb.MouseDown, AddressOf rtb_MouseDown
            RemoveHandler rtb.MouseMove, AddressOf rtb_MouseMove
            RemoveHandler rtb.MouseUp, AddressOf rtb_MouseUp
            RemoveHandler rtb.SelectionChanged, AddressOf rtb_SelectionChanged
            RemoveHandler rtb.TextChanged, AddressOf rtb_TextChanged
            RemoveHandler rtb.KeyDown, AddressOf rtb_KeyDown

            FATabS.RemoveTab(FATabS.SelectedItem)

        End If
    End Sub


    Sub close_file()
        Dim result As Integer
        ' With only one tab open, closing it goes to close_app2 and shuts the application down.
        If FATabS.Items.Count > 1 Then
            ' The file explorer tab is recognized by its Tag, and btnexplorer is unchecked along
            ' with its removal.
            If FATabS.SelectedItem.Tag = "|| File Explorer ||" Then
                FATabS.RemoveTab(FATabS.SelectedItem)
                btnexplorer.Checked = False
                If FATabS.Items.Count < 1 Then

                    New_TAB()
                End If
            ElseIf Check_rtb2() = True Then

                If return_rtb2.Modified = True Then
                    result = MessageBox.Show(FATabS.SelectedItem.Title & " is not saved do you want to save it?", "Un Saved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    If result = DialogResult.Yes Then
                        ' Yes saves and then runs close_file again. That second pass prompts again
                        ' if the editor is still marked modified, and otherwise closes it through
                        ' file_closer. Cancel leaves the tab as it is.
                        save_file(return_rtb2, FATabS)
                        close_file()
                    ElseIf result = vbNo Then
                        file_closer()
                    ElseIf result = DialogResult.Cancel Then

                    End If
                Else
                    file_closer()
                End If
            Else

                ' Other non-editor tabs are removed only when their Tag starts with "|". Any other
                ' tab stays open.
                If FATabS.SelectedItem.Tag.ToString.StartsWith("|") Then
                    FATabS.RemoveTab(FATabS.SelectedItem)
                    If FATabS.Items.Count < 1 Then

                        New_TAB()
                    End If
                Else
                End If
            End If
        Else
            close_app2()
        End If
    End Sub
#End Region

End Class
