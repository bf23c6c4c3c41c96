' Stand-in for the ActiveX command bars' types (interop XtremeCommandBars), which can't be had here:
' the ribbon shows its tabs in a TabControl and the status bar is a StatusStrip. Frame drawing is a
' renderer and is not rebuilt.
Namespace XtremeCommandBars

    <Flags>
    Public Enum XTPToolBarFlags
        xtpFlagStretched = 1
    End Enum

    Public Class RibbonTab
        Inherits TabPage
    End Class

    Public Class RibbonBar
        Inherits Panel

        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public ReadOnly Property FrameThemeEnabled As Boolean

        Public Sub New()
            Height = 60
            Controls.Add(tabs)
        End Sub

        Public Sub EnableDocking(ByVal flags As XTPToolBarFlags)
            If (flags And XTPToolBarFlags.xtpFlagStretched) <> 0 Then Dock = DockStyle.Top
        End Sub

        Public Sub AddSystemButton()
            ' Added after the tabs, so it docks first and keeps the ribbon's left edge.
            Controls.Add(New Button With {.Dock = DockStyle.Left, .Width = 40})
        End Sub

        Public Function InsertTab(ByVal index As Integer, ByVal caption As String) As RibbonTab
            Dim tab As New RibbonTab With {.Text = caption}
            tabs.TabPages.Insert(Math.Min(index, tabs.TabPages.Count), tab)
            Return tab
        End Function

        Public Property SelectedTab As RibbonTab
            Get
                Return CType(tabs.SelectedTab, RibbonTab)
            End Get
            Set(ByVal value As RibbonTab)
                tabs.SelectedTab = value
            End Set
        End Property

        Public Sub EnableFrameTheme()
            _FrameThemeEnabled = True
        End Sub

    End Class

    Public Class StatusBar
        Inherits StatusStrip

        Public Sub AddPane(ByVal id As Integer)
            Items.Add(New ToolStripStatusLabel With {.Name = id.ToString(), .AutoSize = False})
        End Sub

        Public Sub SetPaneText(ByVal id As Integer, ByVal text As String)
            FindPane(id).Text = text
        End Sub

        Public Function FindPane(ByVal id As Integer) As ToolStripStatusLabel
            Return CType(Items(id.ToString()), ToolStripStatusLabel)
        End Function

    End Class

End Namespace
