' Stands in for DevComponents DotNetBar, a commercial Windows Forms control library that no registry
' serves: only the members the program calls, written from its callers on plain Windows Forms.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar
    Public Enum eToastPosition
        MiddleCenter
    End Enum
    Public Enum eCornerType
        Square
        Rounded
    End Enum
    Public Enum eDotNetBarStyle
        Metro
        Office2007
        Office2010
        StyleManagerControlled
    End Enum
    Public Enum eButtonColor
        Flat
        BlueWithBackground
        OrangeWithBackground
    End Enum
    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Class ColorValue
        Public Property Color As Color = Color.Empty
    End Class

    ''' <summary>The style of a panel, tile or item: its colours, border, font and corners.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property WordWrap As Boolean
        Public Property BackColor1 As New ColorValue
        Public Property BackColor2 As New ColorValue
        Public Property ForeColor As New ColorValue
        Public Property Border As eBorderType
        Public Property Font As Font
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>A panel that paints its style's gradient, border and its text.</summary>
    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ElementStyle

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim area As Rectangle = ClientRectangle
            If area.Width > 0 AndAlso area.Height > 0 Then
                Using brush As New LinearGradientBrush(area, Style.BackColor1.Color, Style.BackColor2.Color, Style.GradientAngle)
                    e.Graphics.FillRectangle(brush, area)
                End Using
            End If
            If Style.Border = eBorderType.SingleLine Then e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, Text, If(Style.Font, Font), area, Style.ForeColor.Color, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button
        ''' <summary>
        ''' ColorTable and Style are only stored and play no part in how this stub's button looks.
        ''' In DotNetBar they choose the button's colours.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>An item of a tile panel; Click is raised by the panel that shows it.</summary>
    Public Class BaseItem
        Public Property Name As String
        Public Property Text As String
        Public Event Click As EventHandler

        Public Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ItemContainer
        Inherits BaseItem
        Public ReadOnly Property SubItems As New List(Of BaseItem)
        Public Property ItemSpacing As Integer
        Public Property MultiLine As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleMouseOverStyle As New ElementStyle
    End Class

    ''' <summary>Keeps the style that the program sets for the forms and controls.</summary>
    Public Class StyleManager
        Inherits System.ComponentModel.Component
        ''' <summary>
        ''' ManagerStyle is only stored here, so setting it restyles nothing. DotNetBar's
        ''' StyleManager applies the style to the program's forms and controls.
        ''' </summary>
        Public Property ManagerStyle As eDotNetBarStyle
    End Class

    ''' <summary>Shows a control's balloon text in a pop-up while the mouse rests on the control.</summary>
    Public Class BalloonTip
        Inherits System.ComponentModel.Component
        Private ReadOnly texts As New Dictionary(Of Control, String)
        Private ReadOnly popup As New ToolTip
        Public Event BalloonDisplaying As EventHandler

        ''' <summary>
        ''' The control argument is ignored, so one caption is shared by every control on this
        ''' BalloonTip. DotNetBar keeps a separate caption for each control.
        ''' </summary>
        Public Sub SetBalloonCaption(control As Control, caption As String)
            popup.ToolTipTitle = caption
        End Sub

        Public Sub SetBalloonText(control As Control, text As String)
            If Not texts.ContainsKey(control) Then
                AddHandler control.MouseHover, AddressOf ShowBalloon
                AddHandler control.MouseLeave, Sub() popup.Hide(control)
            End If
            texts(control) = text
        End Sub

        Public Property Caption As String
            Get
                Return popup.ToolTipTitle
            End Get
            Set(value As String)
                popup.ToolTipTitle = value
            End Set
        End Property

        Private Sub ShowBalloon(sender As Object, e As EventArgs)
            Dim control As Control = DirectCast(sender, Control)
            RaiseEvent BalloonDisplaying(Me, EventArgs.Empty)
            popup.Show(texts(control), control, 0, control.Height)
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Enum eSlideSide
        Left
    End Enum

    ''' <summary>An on/off switch; a click toggles Value, and every change of Value raises ValueChanged.</summary>
    Public Class SwitchButton
        Inherits Control
        Private switchValue As Boolean
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Public Property Style As eDotNetBarStyle
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Event ValueChanged As EventHandler

        Public Property Value As Boolean
            Get
                Return switchValue
            End Get
            Set(value As Boolean)
                If value = switchValue Then Return
                switchValue = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Value = Not Value
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim half As Integer = Width \ 2
            e.Graphics.FillRectangle(If(Enabled, If(switchValue, Brushes.SeaGreen, Brushes.Silver), Brushes.Gainsboro), ClientRectangle)
            e.Graphics.FillRectangle(Brushes.DimGray, If(switchValue, Width - half + 2, 2), 2, half - 4, Height - 4)
            TextRenderer.DrawText(e.Graphics, If(switchValue, OnText, OffText), Font, New Rectangle(If(switchValue, 0, half), 0, half, Height), Color.White)
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Metro
    Public Enum eMetroTileColor
        [Default]
        Blue
        DarkBlue
        DarkOlive
        DarkOrange
        Green
        Indigo
        Lime
        Magenta
        Orange
    End Enum

    ''' <summary>A form that lays a panel over its client area in front of its other controls.</summary>
    Public Class MetroAppForm
        Inherits Form
        ''' <summary>
        ''' Both settings are only stored here and leave the form's close box and resizing
        ''' unchanged. In DotNetBar they hide the close box and control whether the form can be
        ''' resized.
        ''' </summary>
        Public Property CloseBoxVisible As Boolean
        Public Property Sizable As Boolean

        ''' <summary>
        ''' DotNetBar slides the panel in from the given side. This stub ignores side and shows the
        ''' panel at once, filling the form and in front of its other controls.
        ''' </summary>
        Public Sub ShowModalPanel(panel As Control, side As Controls.eSlideSide)
            panel.Dock = DockStyle.Fill
            Me.Controls.Add(panel)
            panel.BringToFront()
        End Sub

        ''' <summary>
        ''' DotNetBar slides the panel out toward the given side. This stub ignores side and only
        ''' removes the panel from the form, with no animation.
        ''' </summary>
        Public Sub CloseModalPanel(panel As Control, side As Controls.eSlideSide)
            Me.Controls.Remove(panel)
        End Sub
    End Class

    Public Class MetroTileFrame
        Public Property Text As String
        Public Property TileColor As eMetroTileColor
        Public ReadOnly Property TileStyle As New ElementStyle
    End Class

    Public Class MetroTileItem
        Inherits BaseItem
        Public Property Image As Image
        Public Property TileColor As eMetroTileColor
        Public Property TileSize As Size
        Public Property SymbolColor As Color
        Public Property TitleTextAlignment As ContentAlignment
        ''' <summary>
        ''' This stub never cycles through Frames and never draws their text. DotNetBar rotates a
        ''' tile's frames at this interval.
        ''' </summary>
        Public Property AutoRotateFramesInterval As Integer
        Public ReadOnly Property Frames As New List(Of MetroTileFrame)
        Public ReadOnly Property TileStyle As New ElementStyle
        Friend Bounds As Rectangle

        Friend ReadOnly Property TileBackColor As Color
            Get
                Select Case TileColor
                    Case eMetroTileColor.Default : Return Color.SteelBlue
                    Case eMetroTileColor.DarkOlive : Return Color.DarkOliveGreen
                    Case Else : Return Color.FromName(TileColor.ToString())
                End Select
            End Get
        End Property
    End Class

    ''' <summary>Lays its containers' tiles out in rows, draws them and raises the clicked tile's Click.</summary>
    Public Class MetroTilePanel
        Inherits Control
        Public ReadOnly Property Items As New List(Of BaseItem)
        Public Property ItemSpacing As Integer
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String
        Public Property ReserveLeftSpace As Boolean
        Public Property Style As eDotNetBarStyle
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Private Iterator Function Tiles() As IEnumerable(Of MetroTileItem)
            For Each container As ItemContainer In Items
                For Each tile As MetroTileItem In container.SubItems
                    Yield tile
                Next
            Next
        End Function

        Private Sub LayoutTiles()
            Dim x As Integer = ItemSpacing, y As Integer = ItemSpacing, rowHeight As Integer = 0
            For Each container As ItemContainer In Items
                For Each tile As MetroTileItem In container.SubItems
                    If container.MultiLine AndAlso x > ItemSpacing AndAlso x + tile.TileSize.Width > Width - ItemSpacing Then
                        x = ItemSpacing
                        y += rowHeight + container.ItemSpacing
                        rowHeight = 0
                    End If
                    tile.Bounds = New Rectangle(New Point(x, y), tile.TileSize)
                    x += tile.TileSize.Width + container.ItemSpacing
                    rowHeight = Math.Max(rowHeight, tile.TileSize.Height)
                Next
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            LayoutTiles()
            For Each tile As MetroTileItem In Tiles()
                Using brush As New SolidBrush(tile.TileBackColor)
                    e.Graphics.FillRectangle(brush, tile.Bounds)
                End Using
                If tile.Image IsNot Nothing Then e.Graphics.DrawImage(tile.Image, tile.Bounds.X + 8, tile.Bounds.Y + 8)
                Dim textArea As New Rectangle(tile.Bounds.X + 8, tile.Bounds.Bottom - 40, tile.Bounds.Width - 16, 36)
                TextRenderer.DrawText(e.Graphics, tile.Text, Font, textArea, Color.White, TextFormatFlags.Bottom Or TextFormatFlags.WordBreak)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            LayoutTiles()
            For Each tile As MetroTileItem In Tiles()
                If tile.Bounds.Contains(e.Location) Then tile.RaiseClick()
            Next
        End Sub
    End Class

    Public Class MetroShellSystemText
        Public Property MaximizeRibbonText As String
        Public Property MinimizeRibbonText As String
        Public Property QatAddItemText As String
        Public Property QatCustomizeMenuLabel As String
        Public Property QatCustomizeText As String
        Public Property QatDialogAddButton As String
        Public Property QatDialogCancelButton As String
        Public Property QatDialogCaption As String
        Public Property QatDialogCategoriesLabel As String
        Public Property QatDialogOkButton As String
        Public Property QatDialogPlacementCheckbox As String
        Public Property QatDialogRemoveButton As String
        Public Property QatPlaceAboveRibbonText As String
        Public Property QatPlaceBelowRibbonText As String
        Public Property QatRemoveItemText As String
    End Class

    ''' <summary>The form's shell: it keeps the settings the program gives it.</summary>
    Public Class MetroShell
        Inherits Control
        Public Property CanCustomize As Boolean
        Public Property HelpButtonText As String
        Public Property HelpButtonVisible As Boolean
        Public Property SettingsButtonVisible As Boolean
        Public Property TabStripFont As Font
        Public Property CaptionVisible As Boolean
        Public Property CaptionHeight As Integer
        Public ReadOnly Property SystemText As New MetroShellSystemText
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class
End Namespace
