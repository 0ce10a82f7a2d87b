' Declares the designer-side half of the main Krypton-styled window: the WithEvents control
' fields, shared settings, counters and the INI readers the rest of the form works through. Field
' initializers run in declaration order when an instance is created, after the base KryptonForm
' constructor and before the body of New calls InitializeComponent. So every INI reader and the
' graphics-effects flag exist before any control is built. Every INI path is built from the
' executable's folder rather than the current working directory. Dispose releases the components
' container and then always hands off to the base form.
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Gold_StartupControl.workIni

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach through Handles clauses; assigning a different
    ''' control to one of these fields moves those handlers onto the new control and detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSpecHeaderGroup3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents hbtnExport As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lblNázev As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblClearPath As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblZdrojPoložky As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonHeaderGroup3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup5 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup6 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnBlokovat As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPovolit As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblFullpath As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUmístění As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lbDelayed As System.Windows.Forms.ListBox
    Friend WithEvents panOdloženo As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblOpoždění As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents tbOpoždění As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
    Friend WithEvents btnOpožděníZablokovat As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonDropButton1 As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmSpustit As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiSpustitBP As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiSpustitSP As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems7 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems8 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents lblExistuje As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonContextMenuHeading1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems10 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems9 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents pbUmístění As System.Windows.Forms.PictureBox
    Friend WithEvents pbExist As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVarDel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVarBlo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVarAll As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents rtb As System.Windows.Forms.RichTextBox
    Friend WithEvents hbtnHelp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonGroup2 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel

    ''' <summary>
    ''' Ends in a backslash so callers can append a bare file name; the INI readers below rebuild
    ''' the same folder and add their own separator, so changing the folder means changing both
    ''' places.
    ''' </summary>
    Public apppath As String = My.Application.Info.DirectoryPath & "\"
    ''' <summary>
    ''' Created during field initialization, before InitializeComponent runs; the GrEff read further
    ''' down depends on this reader already existing, because initializers run top to bottom.
    ''' </summary>
    Public ini As New workIni.IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    Public pcverze As String = "3.0"
    Dim ATWL As String = "gsc30.html"
    Public actPointPage As String = "http://www.blueboard.cz/dcounter.php?hid=COUNTER_ID_PLACEHOLDER&down=true&url=http://activation.example/aktivace/GSC_30"

    Public oznaceniprogramu As String = "9430"
    Public netverze As String
    ''' <summary>
    ''' Starts True, so any code that tests it sees the activated state until something assigns
    ''' False.
    ''' </summary>
    Public aktivováno As Boolean = True
    ''' <summary>
    ''' Declared without a value, so it stays Nothing until assigned; touching its members before
    ''' then throws NullReferenceException.
    ''' </summary>
    Public MYjumplist As JumpList
    Dim CommandInputArg As String = ""
    ''' <summary>
    ''' Each Form1 instance builds its own WebBrowser here, at construction time, separately from
    ''' the controls the designer creates.
    ''' </summary>
    Public nwebbrowser As New WebBrowser

    Dim setGraphicsEffects As Boolean = True

#Region " Interní příkazy a neaktivované zdržení "
    ''' <summary>
    ''' Has no initial value, so it begins as Nothing rather than as a string.
    ''' </summary>
    Public InternCommand As String
    'Variables
    Dim neaktivovanéZdržení As Integer = 60
#End Region
#Region " Vytvoření objektů workIni.IniReaderu "
    ''' <summary>
    ''' Six separate readers, one file each, so item, blocked, delayed, saved, export and import
    ''' data never share a file; each is built once per form instance and reused for its lifetime.
    ''' </summary>
    Dim iniItems As New workIni.IniReader(My.Application.Info.DirectoryPath & "\tempItems.ini")
    Dim iniBlocked As New workIni.IniReader(My.Application.Info.DirectoryPath & "\tempBlocked.ini")
    Dim iniDelayed As New workIni.IniReader(My.Application.Info.DirectoryPath & "\tempDelayed.ini")
    Dim iniSaveD As New workIni.IniReader(My.Application.Info.DirectoryPath & "\SaveD.ini")
    Dim iniExport As New workIni.IniReader(My.Application.Info.DirectoryPath & "\Export.ini")
    Dim iniImport As New workIni.IniReader(My.Application.Info.DirectoryPath & "\gscImport.ini")
#End Region
#Region " Statické proměnné "
    'Slotovky
    Public ItemAllowed As Integer = 0
    ''' <summary>
    ''' Per-category tallies that start at zero for every new form; being Public, any code holding
    ''' the form can change them.
    ''' </summary>
    Public ItemBlocked As Integer = 0
    Public ItemDelayed As Integer = 0
    'Importy
    Public Zdroj As String
#End Region

    ''' <summary>
    ''' Relies on declaration order: ini is initialized earlier in the class, so it is already
    ''' non-Nothing here, and moving this line above ini would raise NullReferenceException during
    ''' construction. This value comes from the GrEff key of the General section, unlike
    ''' setGraphicsEffects, which is fixed at True.
    ''' </summary>
    Dim specEfekty As Boolean = ini.ReadBoolean("General", "GrEff", False)


    Dim ikona As Image

    ''' <summary>
    ''' Field initializers have already run when this body starts, so code added after
    ''' InitializeComponent can use both the controls and the INI readers; code placed before it
    ''' would find the control fields still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing a child component throws, so
        ' the form's own resources are still released.
        Try
            ' components is Nothing when no designer component needed a container; when disposing
            ' is False, the call comes from the finalizer path, where other managed objects must
            ' not be touched, hence both checks.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
