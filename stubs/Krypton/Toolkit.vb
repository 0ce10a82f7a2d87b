' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' here serves: only the types and members that the program calls, built on plain Windows Forms
' controls. Palette, manager and appearance settings are kept but do not change the drawing.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteMode
        [Global]
        ProfessionalSystem
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
        SparkleBlue
    End Enum

    Public Enum PaletteModeManager
        Custom
    End Enum

    Public Enum ButtonEnabled
        Container
        [True]
        [False]
    End Enum

    Public Enum ButtonCheckState
        NotCheckButton
        Unchecked
        Checked
    End Enum

    Public Enum LabelStyle
        NormalControl
        TitleControl
        ItalicControl
    End Enum

    Public Enum PaletteRelativeAlign
        Near
        Center
        Far
    End Enum

    Public Enum PaletteRelativeEdgeAlign
        Far
        Near
    End Enum

    Public Enum PaletteImageStyle
        Inherit
        CenterMiddle
    End Enum

    Public Enum PaletteButtonStyle
        Inherit
        Custom1
        Custom2
        Custom3
    End Enum

    Public Enum PaletteButtonSpecStyle
        Generic
        FormMin
        PendantClose
        RibbonExpand
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
    End Enum

    Public Enum PaletteTrackBarSize
        Small
        Medium
        Large
    End Enum

    Public Enum VisualOrientation
        Top
        Bottom
        Left
        Right
    End Enum

    <Flags>
    Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    ''' <summary>A background; an image set on it is shown centred on the control it belongs to.</summary>
    Public Class PaletteBack
        Friend Target As Control
        Private BackImage As Image
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property ImageStyle As PaletteImageStyle

        Public Property Image As Image
            Get
                Return BackImage
            End Get
            Set(value As Image)
                BackImage = value
                If Target IsNot Nothing Then
                    Target.BackgroundImageLayout = ImageLayout.Center
                    Target.BackgroundImage = value
                End If
            End Set
        End Property
    End Class

    Public Class PaletteBorder
        Public Property DrawBorders As PaletteDrawBorders
    End Class

    Public Class PaletteText
        Public Property Color1 As Color
        Public Property TextH As PaletteRelativeAlign
        Public Property TextV As PaletteRelativeAlign
    End Class

    Public Class PaletteState
        Private Primary, Secondary As PaletteState
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
        Public ReadOnly Property ShortText As New PaletteText

        Public ReadOnly Property HeaderPrimary As PaletteState
            Get
                If Primary Is Nothing Then Primary = New PaletteState
                Return Primary
            End Get
        End Property

        Public ReadOnly Property HeaderSecondary As PaletteState
            Get
                If Secondary Is Nothing Then Secondary = New PaletteState
                Return Secondary
            End Get
        End Property
    End Class

    ''' <summary>Text, heading and image of a control, passed on to the control that shows them.</summary>
    Public Class KryptonValues
        Private ReadOnly ReadText As Func(Of String)
        Private ReadOnly ShowText As Action(Of String)
        Private ReadOnly ShowImage As Action(Of Image)
        Private Picture As Image

        Friend Sub New(readText As Func(Of String), showText As Action(Of String), Optional showImage As Action(Of Image) = Nothing)
            Me.ReadText = readText
            Me.ShowText = showText
            Me.ShowImage = showImage
        End Sub

        Public Property Text As String
            Get
                Return ReadText()
            End Get
            Set(value As String)
                ShowText(value)
            End Set
        End Property

        Public Property Heading As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Picture
            End Get
            Set(value As Image)
                Picture = value
                If ShowImage IsNot Nothing Then ShowImage(value)
            End Set
        End Property
    End Class

    Public Class KryptonPalette
        Inherits Component
        Public Property BasePaletteMode As PaletteMode
        Public ReadOnly Property ButtonStyles As New PaletteButtonStyles

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class PaletteButtonStyles
        Public ReadOnly Property ButtonCustom1 As New PaletteButtonStyleState
        Public ReadOnly Property ButtonCustom2 As New PaletteButtonStyleState
        Public ReadOnly Property ButtonCustom3 As New PaletteButtonStyleState
    End Class

    Public Class PaletteButtonStyleState
        Public ReadOnly Property StateCommon As New PaletteState
    End Class

    Public Class KryptonManager
        Inherits Component
        Public Property GlobalPalette As KryptonPalette
        Public Property GlobalPaletteMode As PaletteModeManager
        Public ReadOnly Property GlobalStrings As New KryptonGlobalStrings

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class KryptonGlobalStrings
        Public Property Yes As String = "Yes"
        Public Property No As String = "No"
    End Class

    Public NotInheritable Class KryptonMessageBox
        ''' <summary>
        ''' Shows a plain Windows Forms message box in place of Krypton's own box drawn in the
        ''' current palette; the caller still gets the DialogResult of the pressed button.
        ''' </summary>
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>A button shown in a form's caption or a header; it opens its menu when it has one.</summary>
    Public MustInherit Class ButtonSpec
        Inherits Component
        Friend ReadOnly Item As New ToolStripButton With {.Alignment = ToolStripItemAlignment.Right}
        Private Shown As Boolean = True
        Private SpecText As String = ""
        Private SpecType As PaletteButtonSpecStyle
        Private SpecEdge As PaletteRelativeEdgeAlign
        Public Property Style As PaletteButtonStyle
        Public Property Checked As ButtonCheckState
        Public Property AllowInheritExtraText As Boolean
        Public Property KryptonContextMenu As KryptonContextMenu
        Public Event Click As EventHandler

        Protected Sub New()
            AddHandler Item.Click, AddressOf ItemClick
            ShowText()
        End Sub

        ''' <summary>Runs a change on the thread that owns the strip, whichever thread asks.</summary>
        Private Sub OnUiThread(change As Action)
            Dim strip As ToolStrip = Item.Owner
            If strip IsNot Nothing AndAlso strip.IsHandleCreated AndAlso strip.InvokeRequired Then
                strip.BeginInvoke(change)
            Else
                change()
            End If
        End Sub

        ''' <summary>Shows the text; with neither text nor image, a glyph for the type, so it can be clicked.</summary>
        Private Sub ShowText()
            Dim glyph As String = "?"
            Select Case SpecType
                Case PaletteButtonSpecStyle.PendantClose : glyph = "x"
                Case PaletteButtonSpecStyle.FormMin : glyph = "_"
                Case PaletteButtonSpecStyle.RibbonExpand : glyph = "v"
            End Select
            Item.Text = If(SpecText = "" AndAlso Item.Image Is Nothing, glyph, SpecText)
        End Sub

        Public Property Text As String
            Get
                Return SpecText
            End Get
            Set(value As String)
                SpecText = value
                OnUiThread(AddressOf ShowText)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Item.Image
            End Get
            Set(value As Image)
                Item.Image = value
                ShowText()
            End Set
        End Property

        ''' <summary>Also the name of the strip's button, by which it can be found.</summary>
        Public Property UniqueName As String
            Get
                Return Item.Name
            End Get
            Set(value As String)
                Item.Name = value
            End Set
        End Property

        Public Property Type As PaletteButtonSpecStyle
            Get
                Return SpecType
            End Get
            Set(value As PaletteButtonSpecStyle)
                SpecType = value
                ShowText()
            End Set
        End Property

        Public Property Edge As PaletteRelativeEdgeAlign
            Get
                Return SpecEdge
            End Get
            Set(value As PaletteRelativeEdgeAlign)
                SpecEdge = value
                Item.Alignment = If(value = PaletteRelativeEdgeAlign.Near, ToolStripItemAlignment.Left, ToolStripItemAlignment.Right)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Shown
            End Get
            Set(value As Boolean)
                ' The stored flag is what the getter reads back and what AddRange applies when the
                ' button joins a strip.
                Shown = value
                OnUiThread(Sub() Item.Visible = value)
            End Set
        End Property

        Public Property Enabled As ButtonEnabled
            Get
                ' Krypton reads back the value that was set. Here True and Container both read
                ' back as Container, and any value but False enables the button.
                Return If(Item.Enabled, ButtonEnabled.Container, ButtonEnabled.False)
            End Get
            Set(value As ButtonEnabled)
                OnUiThread(Sub() Item.Enabled = value <> ButtonEnabled.False)
            End Set
        End Property

        Private Sub ItemClick(sender As Object, e As EventArgs)
            Dim strip As ToolStrip = Item.Owner
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(strip, strip.PointToScreen(New Point(Item.Bounds.Left, Item.Bounds.Bottom)))
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class ButtonSpecAny
        Inherits ButtonSpec
    End Class

    Public Class ButtonSpecHeaderGroup
        Inherits ButtonSpec
    End Class

    ''' <summary>The buttons of a caption or header; each one added is shown on its strip.</summary>
    Public Class ButtonSpecCollection(Of T As ButtonSpec)
        Inherits List(Of T)
        Private ReadOnly Strip As ToolStrip

        Friend Sub New(owner As ToolStrip)
            Strip = owner
        End Sub

        ''' <summary>
        ''' Only this method puts a button on the strip. An inherited Add stores the spec in the
        ''' list without showing it, whereas Krypton's collection shows its buttons however they are
        ''' added.
        ''' </summary>
        Public Shadows Sub AddRange(specs As T())
            MyBase.AddRange(specs)
            For Each spec As T In specs
                Strip.Items.Add(spec.Item)
                spec.Item.Visible = spec.Visible
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A form whose caption buttons stand in a strip along its top. The strip is added when the form
    ''' loads, and the form grows by its height so the client area keeps its designed size.
    ''' </summary>
    Public Class KryptonForm
        Inherits Form
        Private ReadOnly Caption As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Public ReadOnly Property ButtonSpecs As ButtonSpecCollection(Of ButtonSpecAny)

        Public Sub New()
            ButtonSpecs = New ButtonSpecCollection(Of ButtonSpecAny)(Caption)
        End Sub

        ''' <summary>
        ''' Kept but not applied: this machine's fonts are wider than the designed ones, and scaling
        ''' to them would push the controls out of the fixed-size windows.
        ''' </summary>
        Public Shadows Property AutoScaleMode As AutoScaleMode

        Protected Overrides Sub OnLoad(e As EventArgs)
            If Not Controls.Contains(Caption) Then
                Dim grow As New Size(0, Caption.Height)
                Controls.Add(Caption)
                If MaximumSize.Height > 0 Then MaximumSize += grow
                If MinimumSize.Height > 0 Then MinimumSize += grow
                ClientSize += grow
            End If
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>
        ''' Mono makes a shown form's window anew when ShowInTaskbar changes (on a restore from the
        ''' tray, for one) and stacks its child windows in reverse; once it is done, they are stacked
        ''' again by their order in Controls, so that a cover such as the licence countdown's stays
        ''' in front.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If RecreatingHandle Then BeginInvoke(Sub() Restack(Me))
        End Sub

        Private Shared Sub Restack(parent As Control)
            For Each child As Control In parent.Controls.Cast(Of Control)().Reverse().ToArray()
                child.BringToFront()
                Restack(child)
            Next
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A bordered group; its background image is drawn centred behind its panel's controls.</summary>
    Public Class KryptonGroup
        Inherits KryptonPanel
        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property StateCommon As New PaletteState

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(Panel)
            StateCommon.Back.Target = Panel
        End Sub
    End Class

    ''' <summary>A group with a primary header (image, heading and buttons) and a secondary heading.</summary>
    Public Class KryptonHeaderGroup
        Inherits KryptonPanel
        Private ReadOnly Header As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Private ReadOnly Title As New ToolStripLabel With {.Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly Secondary As New Label With {.Dock = DockStyle.Top, .Height = 18}
        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property StateCommon As New PaletteState
        Public ReadOnly Property ButtonSpecs As ButtonSpecCollection(Of ButtonSpecHeaderGroup)
        Public ReadOnly Property ValuesPrimary As KryptonValues
        Public ReadOnly Property ValuesSecondary As KryptonValues
        Public Property HeaderPositionSecondary As VisualOrientation

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Header.Items.Add(Title)
            Controls.AddRange(New Control() {Panel, Secondary, Header})
            ButtonSpecs = New ButtonSpecCollection(Of ButtonSpecHeaderGroup)(Header)
            ValuesPrimary = New KryptonValues(Function() Title.Text, Sub(t) Title.Text = t, Sub(i) Title.Image = i)
            ValuesSecondary = New KryptonValues(Function() Secondary.Text, Sub(t) Secondary.Text = t)
        End Sub
    End Class

    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Panel As New KryptonPanel
        Public ReadOnly Property StateCommon As New PaletteState
        Public ReadOnly Property Values As KryptonValues
        Public Property CaptionStyle As LabelStyle

        Public Sub New()
            Controls.Add(Panel)
            Values = New KryptonValues(Function() Text, Sub(t) Text = t)
        End Sub

        ''' <summary>The panel fills the box inside its frame and heading.</summary>
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Panel.Bounds = DisplayRectangle
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A label that shows its image left of its text; TitleControl is drawn large and bold.</summary>
    Public Class KryptonLabel
        Inherits Label
        Private Kind As LabelStyle
        Public ReadOnly Property Values As KryptonValues
        Public ReadOnly Property StateCommon As New PaletteState

        Public Sub New()
            AutoSize = True
            ImageAlign = ContentAlignment.MiddleLeft
            Values = New KryptonValues(Function() Text, Sub(t) Text = t, Sub(i)
                                                                             Image = i
                                                                             Padding = New Padding(If(i Is Nothing, 0, i.Width + 2), 0, 0, 0)
                                                                         End Sub)
        End Sub

        Public Property LabelStyle As LabelStyle
            Get
                Return Kind
            End Get
            Set(value As LabelStyle)
                Kind = value
                If value = LabelStyle.TitleControl Then Font = New Font(Font.FontFamily, 12, FontStyle.Bold)
                If value = LabelStyle.ItalicControl Then Font = New Font(Font, FontStyle.Italic)
            End Set
        End Property
    End Class

    Public Class KryptonButton
        Inherits Button
        Public ReadOnly Property Values As KryptonValues
        Public ReadOnly Property StateCommon As New PaletteState

        Public Sub New()
            Values = New KryptonValues(Function() Text, Sub(t) Text = t)
        End Sub
    End Class

    ''' <summary>A button that opens its menu under itself when clicked.</summary>
    Public Class KryptonDropButton
        Inherits KryptonButton
        Public Property KryptonContextMenu As KryptonContextMenu
        Public Property Splitter As Boolean

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            ' Splitter is ignored here, so the menu opens on any click. Krypton, with Splitter
            ' set, opens the menu only from the drop-down part and raises Click for the rest of
            ' the button.
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(Me, PointToScreen(New Point(0, Height)))
        End Sub
    End Class

    Public Class KryptonTrackBar
        Inherits TrackBar
        Public Property BackStyle As PaletteBackStyle
        Public Property DrawBackground As Boolean
        Public Property TrackBarSize As PaletteTrackBarSize
    End Class

    ''' <summary>A menu of headings and items, opened as a real context menu strip.</summary>
    Public Class KryptonContextMenu
        Inherits Component
        Private ReadOnly Strip As New ContextMenuStrip
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Public Sub Show(caller As Object, screenPt As Point)
            Strip.Items.Clear()
            For Each part As KryptonContextMenuItemBase In Items
                part.AddTo(Strip.Items)
            Next
            Strip.Show(screenPt)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component
        Friend MustOverride Sub AddTo(items As ToolStripItemCollection)
    End Class

    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase
        Public Property Text As String
        Public Property ExtraText As String

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            ' ExtraText is dropped here; Krypton shows it beside the heading text.
            items.Add(New ToolStripLabel(Text) With {.Font = New Font(SystemFonts.MenuFont, FontStyle.Bold)})
        End Sub
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            For Each part As KryptonContextMenuItemBase In Me.Items
                part.AddTo(items)
            Next
        End Sub
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Property Text As String
        Public Property ExtraText As String = ""
        Public Property Enabled As Boolean = True
        Public Event Click As EventHandler

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            ' ExtraText is joined to Text with a space in one caption, where Krypton shows it as a
            ' separate second text.
            Dim entry As New ToolStripMenuItem((Text & " " & ExtraText).Trim()) With {.Enabled = Enabled}
            AddHandler entry.Click, Sub(sender, e) RaiseEvent Click(Me, e)
            items.Add(entry)
        End Sub
    End Class

End Namespace
