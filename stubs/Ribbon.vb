' Stand-in for the Office-style Ribbon control: a row of tabs, each showing its panels of buttons.
Namespace System.Windows.Forms
    Public Enum RibbonWindowMode
        InsideWindow
    End Enum
    Public Enum RibbonOrbStyle
        Office_2010
    End Enum
    Public Enum RibbonTheme
        Blue
        Blue_2010
    End Enum

    Public Class Ribbon
        Inherits TabControl
        ''' <summary>
        ''' These settings are plain fields that change nothing in this stub, where the Ribbon
        ''' control uses them to draw itself.
        ''' </summary>
        Public BorderMode As RibbonWindowMode, OrbStyle As RibbonOrbStyle, ThemeColor As RibbonTheme
        Public CaptionBarVisible, Minimized, OrbVisible As Boolean, OrbImage As Image, RibbonTabFont As Font
        Public PanelCaptionHeight, TabSpacing As Integer, TabsMargin As Padding
        Public ReadOnly OrbDropDown As New OrbMenu
        Public Class OrbMenu
            Inherits Control
            Public BorderRoundness, ContentRecentItemsMinWidth As Integer
        End Class
        Public Sub New()
            Dock = DockStyle.Top
        End Sub
        Public ReadOnly Property Tabs As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property
    End Class

    Public Class RibbonTab
        Inherits TabPage
        Private ReadOnly Flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
        Public Sub New()
            Controls.Add(Flow)
        End Sub
        Public ReadOnly Property Panels As ControlCollection
            Get
                Return Flow.Controls
            End Get
        End Property
    End Class

    Public Class RibbonPanel
        Inherits GroupBox
        Private ReadOnly Flow As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Location = New Point(3, 14)}
        Public Sub New()
            Controls.Add(Flow)
            AddHandler Flow.SizeChanged, Sub() Size = Flow.Size + New Size(6, 16)
        End Sub
        Public ReadOnly Property Items As ControlCollection
            Get
                Return Flow.Controls
            End Get
        End Property
    End Class

    Public Class RibbonItem
        Inherits Button
        Public Enum RibbonItemTextAlignment
            Center
        End Enum
    End Class

    Public Class RibbonButton
        Inherits RibbonItem
        Public SmallImage As Image, TextAlignment As RibbonItemTextAlignment
        Public Sub New()
            TextImageRelation = TextImageRelation.ImageAboveText : AutoSize = True : MinimumSize = New Size(56, 40)
        End Sub
        Public Shadows Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub
    End Class
End Namespace
