' Stand-in for the DevComponents DotNetBar controls, a commercial library that no registry serves.
' It holds only the types and members that Form1 uses, shown by plain WinForms controls; properties
' that only style are kept as plain properties.
Namespace DevComponents.DotNetBar

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eBorderSide
        None
    End Enum

    Public Enum eColorSchemePart
        None
        PanelText
        ItemText
    End Enum

    Public Enum eBarType
        Toolbar
        StatusBar
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum ePredefinedColorScheme
        Silver
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eButtonColor
        None
        OrangeWithBackground
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eVerticalItemsAlignment
        Top
        Middle
    End Enum

    Public Enum eStyle
        Office2013
    End Enum

    ''' <summary>A colour of an ElementStyle, given itself or as a part of the colour scheme.</summary>
    Public Class StyleColor
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>How a panel's body or title strip is painted.</summary>
    Public Class ElementStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public ReadOnly Property ForeColor As New StyleColor
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property CornerType As eCornerType
        Public Property GradientAngle As Integer
    End Class

    Public Class ColorScheme
        Public Property PredefinedColorScheme As ePredefinedColorScheme
    End Class

    ''' <summary>An item of a Bar or an ItemContainer, shown by a WinForms control.</summary>
    Public MustInherit Class BaseItem
        Friend ReadOnly HostControl As Control

        Protected Sub New(hostControl As Control)
            Me.HostControl = hostControl
        End Sub

        Public Property Name As String
        Public Property BeginGroup As Boolean
        Public Property CanCustomize As Boolean = True

        Public Overridable Property Text As String
            Get
                Return HostControl.Text
            End Get
            Set(value As String)
                HostControl.Text = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return HostControl.ForeColor
            End Get
            Set(value As Color)
                HostControl.ForeColor = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return HostControl.Enabled
            End Get
            Set(value As Boolean)
                HostControl.Enabled = value
            End Set
        End Property
    End Class

    ''' <summary>The items of a Bar or an ItemContainer; adding one puts its control on the owner.</summary>
    Public Class ItemCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly owner As Control

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each added In items
                Add(added)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, added As BaseItem)
            MyBase.InsertItem(index, added)
            owner.Controls.Add(added.HostControl)
        End Sub
    End Class

    ''' <summary>Lays its items out from left to right, vertically centred.</summary>
    Public Class ItemHost
        Inherits Control

        Public ReadOnly Property Items As ItemCollection
        Public Property ItemSpacing As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer

        Public Sub New()
            Items = New ItemCollection(Me)
        End Sub

        ' Text boxes and combo boxes keep the size they are given; the others take their own width
        ' and the full inner height.
        Private Shared Function KeepsSize(control As Control) As Boolean
            Return TypeOf control Is TextBoxBase OrElse TypeOf control Is ComboBox
        End Function

        Private Shared Function ItemWidth(control As Control) As Integer
            If KeepsSize(control) Then Return control.Width
            Return control.GetPreferredSize(Size.Empty).Width
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim x = PaddingLeft
            Dim inner = Height - PaddingTop - PaddingBottom
            For Each item In Items
                Dim control = item.HostControl
                Dim width = ItemWidth(control)
                Dim label = TryCast(item, LabelItem)
                If label IsNot Nothing AndAlso label.Stretch Then width = Math.Max(width, Me.Width - PaddingRight - x)
                Dim height = If(KeepsSize(control), control.Height, inner)
                control.SetBounds(x, PaddingTop + (inner - height) \ 2, width, height)
                x += width + ItemSpacing
            Next
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim width = PaddingLeft + PaddingRight
            Dim height = 0
            For Each item In Items
                width += ItemWidth(item.HostControl) + ItemSpacing
                height = Math.Max(height, item.HostControl.GetPreferredSize(Size.Empty).Height)
            Next
            Return New Size(width, height + PaddingTop + PaddingBottom)
        End Function
    End Class

    ''' <summary>A tool or status bar, docked by the form at the height the designer gives it.</summary>
    Public Class Bar
        Inherits ItemHost
        Implements ISupportInitialize

        Public Property AntiAlias As Boolean
        Public Property BarType As eBarType
        Public Property CanUndock As Boolean
        Public Property CanDockBottom As Boolean
        Public Property CanDockLeft As Boolean
        Public Property CanDockRight As Boolean
        Public Property CanDockTab As Boolean
        Public Property CanReorderTabs As Boolean
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public Property FadeEffect As Boolean
        Public Property IsMaximized As Boolean
        Public Property RoundCorners As Boolean
        Public Property SingleLineColor As Color
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Public Event Click As EventHandler
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer

        Public Sub New()
            MyBase.New(New Button With {.FlatStyle = FlatStyle.Flat, .TextImageRelation = TextImageRelation.ImageBeforeText})
            AddHandler HostControl.Click, Sub(sender, e) RaiseEvent Click(Me, e)
        End Sub

        Public Property Image As Image
            Get
                Return DirectCast(HostControl, Button).Image
            End Get
            Set(value As Image)
                DirectCast(HostControl, Button).Image = value
            End Set
        End Property
    End Class

    Public Class LabelItem
        Inherits BaseItem

        Public Property Height As Integer
        Public Property Stretch As Boolean

        Public Sub New()
            MyBase.New(New Label)
        End Sub

        Public Property Font As Font
            Get
                Return HostControl.Font
            End Get
            Set(value As Font)
                HostControl.Font = value
            End Set
        End Property

        Public Property PaddingLeft As Integer
            Get
                Return HostControl.Padding.Left
            End Get
            Set(value As Integer)
                ' Each padding setter rebuilds the label's Padding with a right padding of 0, so
                ' the stub's LabelItem has no right padding.
                HostControl.Padding = New Padding(value, PaddingTop, 0, PaddingBottom)
            End Set
        End Property

        Public Property PaddingTop As Integer
            Get
                Return HostControl.Padding.Top
            End Get
            Set(value As Integer)
                HostControl.Padding = New Padding(PaddingLeft, value, 0, PaddingBottom)
            End Set
        End Property

        Public Property PaddingBottom As Integer
            Get
                Return HostControl.Padding.Bottom
            End Get
            Set(value As Integer)
                HostControl.Padding = New Padding(PaddingLeft, PaddingTop, 0, value)
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Return CType(Array.IndexOf(alignments, DirectCast(HostControl, Label).TextAlign), StringAlignment)
            End Get
            Set(value As StringAlignment)
                DirectCast(HostControl, Label).TextAlign = alignments(value)
            End Set
        End Property

        ' Near, Center and Far, in the order of StringAlignment.
        Private Shared ReadOnly alignments As ContentAlignment() =
            {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}
    End Class

    Public Class TextBoxItem
        Inherits BaseItem

        Public Property AutoCollapseOnClick As Boolean
        Public Property ShowSubItems As Boolean
        Public Property WatermarkColor As Color

        Public Sub New()
            MyBase.New(New TextBox)
        End Sub

        Public ReadOnly Property TextBox As TextBox
            Get
                Return DirectCast(HostControl, TextBox)
            End Get
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return HostControl.Width
            End Get
            Set(value As Integer)
                HostControl.Width = value
            End Set
        End Property
    End Class

    Public Class ComboBoxItem
        Inherits BaseItem

        Public Sub New()
            MyBase.New(New ComboBox)
        End Sub

        ' The item's own caption; the combo box's text is ComboBoxEx.Text.
        Public Overrides Property Text As String

        Public ReadOnly Property ComboBoxEx As ComboBox
            Get
                Return DirectCast(HostControl, ComboBox)
            End Get
        End Property

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return ComboBoxEx.Items
            End Get
        End Property

        Public Property ComboWidth As Integer
            Get
                Return ComboBoxEx.Width
            End Get
            Set(value As Integer)
                ComboBoxEx.Width = value
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return ComboBoxEx.DropDownHeight
            End Get
            Set(value As Integer)
                ComboBoxEx.DropDownHeight = value
            End Set
        End Property

        Public Property ItemHeight As Integer
            Get
                Return ComboBoxEx.ItemHeight
            End Get
            Set(value As Integer)
                ComboBoxEx.ItemHeight = value
            End Set
        End Property
    End Class

    ''' <summary>An item that shows its SubItems in a row.</summary>
    Public Class ItemContainer
        Inherits BaseItem

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public Property FixedSize As Size
        Public Property VerticalItemAlignment As eVerticalItemsAlignment

        Public Sub New()
            MyBase.New(New ItemHost)
        End Sub

        Public ReadOnly Property SubItems As ItemCollection
            Get
                Return DirectCast(HostControl, ItemHost).Items
            End Get
        End Property
    End Class

    ''' <summary>A panel with a title strip that shows TitleText; it does not collapse.</summary>
    Public Class ExpandablePanel
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property DisabledBackColor As Color
        Public Property ExpandButtonVisible As Boolean
        Public Property TitleHeight As Integer
        Public Property TitleText As String
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle

        ''' <summary>
        ''' This stub fills the body and title strip with BackColor1 alone and picks white or black
        ''' title text from the strip's brightness, so BackColor2, GradientAngle, ForeColor and
        ''' Alignment are ignored, unlike DotNetBar's panel, which paints gradients and title text
        ''' from these styles.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim title As New Rectangle(0, 0, Width, TitleHeight)
            Using body As New SolidBrush(Style.BackColor1.Color), strip As New SolidBrush(TitleStyle.BackColor1.Color)
                e.Graphics.FillRectangle(body, ClientRectangle)
                e.Graphics.FillRectangle(strip, title)
            End Using
            Dim textColor = If(TitleStyle.BackColor1.Color.GetBrightness() < 0.5, Color.White, Color.Black)
            TextRenderer.DrawText(e.Graphics, TitleText, Font, title, textColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Style.BorderColor.Color, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class StyleManager
        Inherits Component

        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters

        ''' <summary>
        ''' This stub's manager only joins the container, so setting ManagerStyle or
        ''' MetroColorParameters restyles no control, unlike DotNetBar's StyleManager, which applies
        ''' the chosen style to the application's controls.
        ''' </summary>
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        ''' <summary>
        ''' The colours are dropped in this stub, whereas DotNetBar's parameters keep them as the
        ''' canvas and base colours from which its Metro colour tables are generated.
        ''' </summary>
        Public Sub New(canvasColor As Color, baseColor As Color)
        End Sub
    End Class
End Namespace

Namespace DevComponents.Editors
    ''' <summary>An entry of a ComboBoxItem, shown by its Text.</summary>
    Public Class ComboItem
        Public Property Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
