' Stores per-user preferences for a Windows Forms application on top of ApplicationSettingsBase:
' text font and colours, word wrap, status-bar state, window positions, menu shortcut keys,
' language choice, and dictionary and autocomplete values. Each property reads and writes the base
' class's string-keyed store. On the first read of a key, that store loads the user's saved value
' or, if none exists, converts the text in the property's DefaultSettingValueAttribute to the
' property's type. Callers reach one shared, synchronized instance through Default. In a
' WindowsForms project type, the first access to Default also hooks application shutdown so that
' AutoSaveSettings can persist changes. Values assigned through setters stay in memory until Save
' runs, either from that handler or from an explicit call.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Threading.Thread
Namespace My
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Built once when the type initializes. Synchronized wraps the instance so that indexer reads
    ''' and writes from different threads are serialized. CType is needed because Synchronized
    ''' returns ApplicationSettingsBase, and Option Strict forbids implicit narrowing to MySettings.
    ''' </summary>
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Shared by every caller and false until the shutdown handler is attached. Default reads it
    ''' once outside the lock and again inside it.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' A private object used only for locking, so no outside code can take the same lock and block
    ''' the handler registration in Default.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    ''' <summary>
    ''' Runs when My.Application raises Shutdown; sender and e are ignored. It saves only when
    ''' SaveMySettingsOnExit is on. With that option off, setter changes are lost at exit unless
    ''' something else calls Save first.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            ' My.Settings resolves to MySettings.Default. That getter now finds addedHandler
            ' already True, so this call neither locks nor registers again; it just saves the
            ' shared instance.
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

    ''' <summary>
    ''' The single entry point for the shared instance. Under the WindowsForms project type, the
    ''' first call also wires up auto-save on shutdown; under any other type it only returns the
    ''' instance.
    ''' </summary>
    Public Shared ReadOnly Property [Default]() As MySettings
        Get

#If _MyType = "WindowsForms" Then
                   ' Fast path: once the handler is attached, later accesses skip the lock
                   ' entirely.
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            ' Checked again inside the lock because two threads can both pass the
                            ' outer test. Only the first one attaches the handler; without this
                            ' check Shutdown would call AutoSaveSettings twice and Save would run
                            ' twice.
                            If Not addedHandler Then
                                ' The shared AutoSaveSettings is bound here and never removed, so
                                ' it stays subscribed for the life of the process.
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                ' Set only after AddHandler returns. If attaching throws, the flag
                                ' stays False and the next access to Default tries again.
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
            ' Every caller gets the same synchronized instance, so a value set through one
            ' reference is visible through all others.
            Return defaultInstance
        End Get
    End Property

    ''' <summary>
    ''' UserScopedSetting makes the value writable and stored per Windows user. DebuggerNonUserCode
    ''' makes the debugger step over these accessors.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property text() As String
        Get
            ' The indexer key must match a setting property name exactly. Renaming the property or
            ' the string alone breaks the lookup, which then throws
            ' SettingsPropertyNotFoundException.
            Return CType(Me("text"), String)
        End Get
        Set(ByVal value As String)
            ' The indexer setter raises SettingChanging before storing, and a handler that cancels
            ' it leaves the old value in place. Otherwise the value is stored and PropertyChanged
            ' fires. Nothing is written to disk here.
            Me("text") = value
        End Set
    End Property

    ''' <summary>
    ''' The default text is parsed by the Font type converter as a family name followed by a size:
    ''' 14.25 points.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("UrduLink, 14.25pt")> _
    Public Property textfont() As Font
        Get
            ' Under Option Strict, the Object returned by the indexer needs an explicit cast. The
            ' stored object is already a Font, so this is a reference conversion.
            Return CType(Me("textfont"), Font)
        End Get
        Set(ByVal value As Font)
            ' Save converts the Font back to text through the same converter used to parse the
            ' default.
            Me("textfont") = value
        End Set
    End Property

    ''' <summary>
    ''' WindowText is a system colour name, so the default follows the Windows display scheme
    ''' instead of a fixed RGB value.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
 <Global.System.Configuration.DefaultSettingValueAttribute("WindowText")> _
    Public Property txtforecolor() As Color
        Get
            ' Color is a structure: CType unboxes a copy, and changing the returned value does not
            ' change the stored setting.
            Return CType(Me("txtforecolor"), Color)
        End Get
        Set(ByVal value As Color)
            Me("txtforecolor") = value
        End Set
    End Property

    ''' <summary>
    ''' Window is the system background colour, the usual pair for the WindowText foreground default
    ''' above.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
 <Global.System.Configuration.DefaultSettingValueAttribute("Window")> _
    Public Property txtbackcolor() As Color
        Get
            Return CType(Me("txtbackcolor"), Color)
        End Get
        Set(ByVal value As Color)
            Me("txtbackcolor") = value
        End Set
    End Property

    ''' <summary>
    ''' The text True converts to the Boolean True.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property txtwordwarp() As Boolean
        Get
            ' Unboxes the stored Boolean.
            Return CType(Me("txtwordwarp"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("txtwordwarp") = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike a Boolean, CheckState has three members. The default text is matched to the enum
    ''' member named Checked.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Checked")> _
    Public Property Checkstatusbar() As CheckState
        Get
            Return CType(Me("Checkstatusbar"), CheckState)
        End Get
        Set(ByVal value As CheckState)
            Me("Checkstatusbar") = value
        End Set
    End Property

    ''' <summary>
    ''' The Point converter splits the default text at the comma, so this starts at X = 0, Y = 0
    ''' until a position is saved.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmBasketLocation() As Point
        Get
            ' Point is a structure, so callers get a copy. To move one coordinate, build a new
            ' Point and assign it through the setter; editing X on the returned value cannot reach
            ' the store.
            Return CType(Me("frmBasketLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmBasketLocation") = value
        End Set
    End Property

    ''' <summary>
    ''' Kept under its own key, separate from frmBasketLocation, so each window's saved position is
    ''' independent.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmeditorlocation() As Point
        Get
            Return CType(Me("frmeditorlocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmeditorlocation") = value
        End Set
    End Property

    ''' <summary>
    ''' The default text is the name of a FormStartPosition member.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     <Global.System.Configuration.DefaultSettingValueAttribute("WindowsDefaultLocation")> _
    Public Property frmeditorStartUpPosition() As FormStartPosition
        Get
            ' Unboxes the stored enum value.
            Return CType(Me("frmeditorStartUpPosition"), FormStartPosition)
        End Get
        Set(ByVal value As FormStartPosition)
            Me("frmeditorStartUpPosition") = value
        End Set
    End Property

    ''' <summary>
    ''' Stored under its own key, independent of Checkstatusbar. Writing one never updates the
    ''' other, so code that uses both must keep them in step itself.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
   <Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property statusbarcheck() As Boolean
        Get
            Return CType(Me("statusbarcheck"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("statusbarcheck") = value
        End Set
    End Property

    ''' <summary>
    ''' Same (0, 0) default as the other Point settings here.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmrsslocation() As Point
        Get
            Return CType(Me("frmrsslocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmrsslocation") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmtypinggamelocation() As Point
        Get
            Return CType(Me("frmtypinggamelocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmtypinggamelocation") = value
        End Set
    End Property

    ''' <summary>
    ''' Like every location setting, the indexer key must match the property name character for
    ''' character, including case.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property findandreplacelocation() As Point
        Get
            Return CType(Me("findandreplacelocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("findandreplacelocation") = value
        End Set
    End Property


    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmAutocompletelocation() As Point
        Get
            Return CType(Me("frmAutocompletelocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmAutocompletelocation") = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a Point with the same (0, 0) default as the location settings around it.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmDateTime() As Point
        Get
            Return CType(Me("frmDateTime"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmDateTime") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmdiceditorLocation() As Point
        Get
            Return CType(Me("frmdiceditorLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmdiceditorLocation") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmDictadderlocation() As Point
        Get
            Return CType(Me("frmDictadderlocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmDictadderlocation") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmdocinfoLocation() As Point
        Get
            Return CType(Me("frmdocinfoLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmdocinfoLocation") = value
        End Set
    End Property

    ''' <summary>
    ''' Unsaved positions all start at (0, 0), so two windows that both read their defaults open at
    ''' the same point.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmfindLocation() As Point
        Get
            Return CType(Me("frmfindLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmfindLocation") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmImageLocation() As Point
        Get
            Return CType(Me("frmImageLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmImageLocation") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frminpageLocation() As Point
        Get
            Return CType(Me("frminpageLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frminpageLocation") = value
        End Set
    End Property

    ''' <summary>
    ''' The extra indentation of the attribute has no effect; only the attribute's text matters.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            <Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmSpellCheckerLocation() As Point
        Get
            Return CType(Me("frmSpellCheckerLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmSpellCheckerLocation") = value
        End Set
    End Property

    ''' <summary>
    ''' The last of the (0, 0) window positions; MenubarLocation below has a different default.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
    Public Property frmTableLocation() As Point
        Get
            Return CType(Me("frmTableLocation"), Point)
        End Get
        Set(ByVal value As Point)
            Me("frmTableLocation") = value
        End Set
    End Property

    ''' <summary>
    ''' The default is a fixed string of digits, stored and returned unchanged as text. Any meaning
    ''' given to individual characters comes from the code that reads it.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("111021111144112500010")> _
    Public Property Setting() As String
        Get
            Return CType(Me("Setting"), String)
        End Get
        Set(ByVal value As String)
            Me("Setting") = value
        End Set
    End Property

    ''' <summary>
    ''' Shares its default text with textfont but uses a separate key, so changing one font leaves
    ''' the other as it was.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            <Global.System.Configuration.DefaultSettingValueAttribute("UrduLink, 14.25pt")> _
    Public Property DictFont() As System.Drawing.Font
        Get
            Return CType(Me("DictFont"), System.Drawing.Font)
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me("DictFont") = value
        End Set
    End Property

    ''' <summary>
    ''' The only Point here with a nonzero default: "3, 0" parses to X = 3, Y = 0.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("3, 0")> _
    Public Property MenubarLocation() As System.Drawing.Point
        Get
            Return CType(Me("MenubarLocation"), System.Drawing.Point)
        End Get
        Set(ByVal value As System.Drawing.Point)
            Me("MenubarLocation") = value
        End Set
    End Property

    ''' <summary>
    ''' The Keys converter turns "Ctrl+N" into Keys.Control Or Keys.N. Modifier flags sit above the
    ''' low 16-bit key code, so the stored number is 131072 + 78 = 131150.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+N")> _
    Public Property NewMenuItemSC() As Keys
        Get
            ' Casts the stored object back to the Keys enum; the modifier flags and key code come
            ' back together in one value.
            Return CType(Me("NewMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            ' The setter accepts any Keys value. It does not check that the value is a usable
            ' shortcut or that no other setting already uses it.
            Me("NewMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' "Ctrl+Shift+C" combines three parts: Control (131072) + Shift (65536) + C (67) = 196675.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Shift+C")> _
    Public Property CloseToolStripMenuItemSC() As Keys
        Get
            Return CType(Me("CloseToolStripMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("CloseToolStripMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+O. NewMenuItemSC, by contrast, defaults to Ctrl+N.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+O")> _
    Public Property OpenNewMenuItemSC() As Keys
        Get
            Return CType(Me("OpenNewMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("OpenNewMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' "None" converts to Keys.None, which is 0, meaning no shortcut is bound until the user picks
    ''' one.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property OpenMultiFilesToolStripMenuItemSC() As Keys
        Get
            Return CType(Me("OpenMultiFilesToolStripMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("OpenMultiFilesToolStripMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+S")> _
    Public Property SaveMenuItemSC() As Keys
        Get
            Return CType(Me("SaveMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SaveMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Also defaults to Keys.None, so this item has no shortcut by default.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property SaveAsMenuItemSC() As Keys
        Get
            Return CType(Me("SaveAsMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SaveAsMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Differs from the Ctrl+V combination only by the added Shift flag.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Shift+V")> _
    Public Property PageSetupMenuItemSC() As Keys
        Get
            Return CType(Me("PageSetupMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("PageSetupMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' A function key with Control: Keys.Control Or Keys.F2.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+F2")> _
    Public Property PrintPreviewMenuItemSC() As Keys
        Get
            Return CType(Me("PrintPreviewMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("PrintPreviewMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+P")> _
    Public Property PrintMenuItemSC() As Keys
        Get
            Return CType(Me("PrintMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("PrintMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Alt (262144) + F4 (115) = 262259.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Alt+F4")> _
    Public Property ExitMenuItemSC() As Keys
        Get
            Return CType(Me("ExitMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("ExitMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property MenuItemImageToolSC() As Keys
        Get
            Return CType(Me("MenuItemImageToolSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("MenuItemImageToolSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+B")> _
    Public Property BoldMenuItemSC() As Keys
        Get
            Return CType(Me("BoldMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("BoldMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+I")> _
    Public Property ItalicMenuItemSC() As Keys
        Get
            Return CType(Me("ItalicMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("ItalicMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+U")> _
    Public Property UnderlineMenuItemSC() As Keys
        Get
            Return CType(Me("UnderlineMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("UnderlineMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property StrikethroughMenuItemSC() As Keys
        Get
            Return CType(Me("StrikethroughMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("StrikethroughMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+Shift+L. LeftMenuItemSC further down defaults to Ctrl+L, so the two differ only by the
    ''' Shift flag.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Shift+L")> _
    Public Property BuletsMenuItemSC() As Keys
        Get
            Return CType(Me("BuletsMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("BuletsMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+J")> _
    Public Property JustifyMenuItemSC() As Keys
        Get
            Return CType(Me("JustifyMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("JustifyMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+R, the right-hand counterpart to the Ctrl+L and Ctrl+E alignment defaults.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+R")> _
    Public Property RightlMenuItemSC() As Keys
        Get
            Return CType(Me("RightlMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("RightlMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+E")> _
    Public Property CenterMenuItemSC() As Keys
        Get
            Return CType(Me("CenterMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("CenterMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Up is a named navigation key, so the default text uses the enum name rather than a
    ''' character.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Up")> _
    Public Property BigMenuItemSC() As Keys
        Get
            Return CType(Me("BigMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("BigMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+Down, the opposite arrow key to BigMenuItemSC.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Down")> _
    Public Property SmallMenuItemSC() As Keys
        Get
            Return CType(Me("SmallMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SmallMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' The key part must match the converter's name for the key exactly, here Oemplus.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Oemplus")> _
    Public Property SuperscriptMenuItemSC() As Keys
        Get
            Return CType(Me("SuperscriptMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SuperscriptMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' OemMinus is the converter's name for the minus key on the main keyboard; the keypad minus is
    ''' a different Keys member.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+OemMinus")> _
    Public Property SubscriptMenuItemSC() As Keys
        Get
            Return CType(Me("SubscriptMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SubscriptMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+F")> _
    Public Property FindMenuItemSC() As Keys
        Get
            Return CType(Me("FindMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("FindMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+H, a separate key from FindMenuItemSC's Ctrl+F.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+H")> _
    Public Property FindAndReplaceMenuItemSC() As Keys
        Get
            Return CType(Me("FindAndReplaceMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("FindAndReplaceMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+M increases the indent, while DecreaseIndentMenuItemSC uses a different letter entirely
    ''' rather than a shifted M.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+M")> _
    Public Property IncreaseIndentMenuItemSC() As Keys
        Get
            Return CType(Me("IncreaseIndentMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("IncreaseIndentMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+Shift+N differs from NewMenuItemSC's Ctrl+N only by the Shift flag.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Shift+N")> _
    Public Property DecreaseIndentMenuItemSC() As Keys
        Get
            Return CType(Me("DecreaseIndentMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("DecreaseIndentMenuItemSC") = value
        End Set
    End Property


    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+T")> _
    Public Property TimeDateMenuItemSC() As Keys
        Get
            Return CType(Me("TimeDateMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("TimeDateMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Three parts: Control (131072) + Alt (262144) + N (78) = 393294.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Alt+N")> _
    Public Property NormalMenuItemSC() As Keys
        Get
            Return CType(Me("NormalMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("NormalMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' No shortcut by default, like the other "None" entries.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property InsertImageMenuItemSC() As Keys
        Get
            Return CType(Me("InsertImageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("InsertImageMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property TableToolStripMenuItemSC() As Keys
        Get
            Return CType(Me("TableToolStripMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("TableToolStripMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("None")> _
    Public Property RightToLeftToolStripMenuItemSC() As Keys
        Get
            Return CType(Me("RightToLeftToolStripMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("RightToLeftToolStripMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' NumPad1 is the numeric keypad key, so pressing the top-row 1 (Keys.D1) produces a different
    ''' Keys value and does not match.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+NumPad1")> _
    Public Property ZoominMenuItemSC() As Keys
        Get
            Return CType(Me("ZoominMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("ZoominMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+NumPad2")> _
    Public Property ZoomOutMenuItemSC() As Keys
        Get
            Return CType(Me("ZoomOutMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("ZoomOutMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+NumPad0, alongside the NumPad1 and NumPad2 zoom defaults.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
           <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+NumPad0")> _
    Public Property DefaultZoomMenuItemSC() As Keys
        Get
            Return CType(Me("DefaultZoomMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("DefaultZoomMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' The language defaults all pair Alt with a letter, the same modifier ExitMenuItemSC uses with
    ''' F4.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Alt+A")> _
    Public Property ArabicLanguageMenuItemSC() As Keys
        Get
            Return CType(Me("ArabicLanguageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("ArabicLanguageMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Alt+U")> _
    Public Property UrduLanguageMenuItemSC() As Keys
        Get
            Return CType(Me("UrduLanguageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("UrduLanguageMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Alt+S")> _
    Public Property SindhiLanguageMenuItemSC() As Keys
        Get
            Return CType(Me("SindhiLanguageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SindhiLanguageMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.Configuration.DefaultSettingValueAttribute("Alt+P")> _
    Public Property PashtoLanguageMenuItemSC() As Keys
        Get
            Return CType(Me("PashtoLanguageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("PashtoLanguageMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Alt+N here does not clash with NewMenuItemSC, whose default uses Control instead of Alt.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Alt+N")> _
    Public Property PersianLanguageMenuItemSC() As Keys
        Get
            Return CType(Me("PersianLanguageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("PersianLanguageMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.Configuration.DefaultSettingValueAttribute("Alt+H")> _
    Public Property HindiLanguageMenuItemSC() As Keys
        Get
            Return CType(Me("HindiLanguageMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("HindiLanguageMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Alt+E, another Alt-letter default alongside the language entries.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Alt+E")> _
    Public Property EnglishMenuItemSC() As Keys
        Get
            Return CType(Me("EnglishMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("EnglishMenuItemSC") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
 <Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+L")> _
    Public Property LeftMenuItemSC() As Keys
        Get
            Return CType(Me("LeftMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("LeftMenuItemSC") = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+Space; Space is a named key in the Keys enum.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Space")> _
    Public Property SwitchToolStripMenuItemSC() As Keys
        Get
            Return CType(Me("SwitchToolStripMenuItemSC"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("SwitchToolStripMenuItemSC") = value
        End Set
    End Property


    ''' <summary>
    ''' Stored as an Integer that starts at 1. The shown code places no range on it, so any Integer
    ''' can be saved.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     <Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property LanguageSwitcher() As Integer
        Get
            Return CType(Me("LanguageSwitcher"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("LanguageSwitcher") = value
        End Set
    End Property

    ''' <summary>
    ''' Declared as a String even though its default looks numeric. A caller comparing it against 0
    ''' must either compare the text "0" or convert it first.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
 <Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property AppLanguage() As String
        Get
            Return CType(Me("AppLanguage"), String)
        End Get
        Set(ByVal value As String)
            Me("AppLanguage") = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer that starts at 20; the setter accepts any value, including zero or negatives.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("20")> _
    Public Property TotalDictItemsLenght() As Integer
        Get
            Return CType(Me("TotalDictItemsLenght"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TotalDictItemsLenght") = value
        End Set
    End Property


    ''' <summary>
    ''' A user-scoped string whose contents are interpreted only by its callers.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property MyMiddleDict() As String
        Get
            Return CType(Me("MyMiddleDict"), String)
        End Get
        Set(ByVal value As String)
            Me("MyMiddleDict") = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer that starts at 0, with no limit on the values it can hold.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property DictSearchMethod() As Integer
        Get
            Return CType(Me("DictSearchMethod"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("DictSearchMethod") = value
        End Set
    End Property

    ''' <summary>
    ''' Alt+Z: Alt (262144) + Z (90) = 262234.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("Alt+Z")> _
    Public Property ShortCutTextKey() As Keys
        Get
            Return CType(Me("ShortCutTextKey"), Keys)
        End Get
        Set(ByVal value As Keys)
            Me("ShortCutTextKey") = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a String, so callers must convert it. CInt on the default gives 2, but a saved value
    ''' that is not numeric makes CInt throw InvalidCastException.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("2")> _
    Public Property AutoCompleteLength() As String
        Get
            Return CType(Me("AutoCompleteLength"), String)
        End Get
        Set(ByVal value As String)
            Me("AutoCompleteLength") = value
        End Set
    End Property

    ''' <summary>
    ''' Also a String starting at "200". Any numeric use has to convert it, with the same failure on
    ''' non-numeric text.
    ''' </summary>
    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.Configuration.DefaultSettingValueAttribute("200")> _
    Public Property AutoCompleteInterval() As String
        Get
            ' Returns the stored text unchanged; no parsing or range check happens here.
            Return CType(Me("AutoCompleteInterval"), String)
        End Get
        Set(ByVal value As String)
            Me("AutoCompleteInterval") = value
        End Set
    End Property
End Class
End Namespace
