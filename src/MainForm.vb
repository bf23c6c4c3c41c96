''' <summary>
''' Themes a Windows Forms window with the Xtreme SkinFramework skin and a CommandBars ribbon. The
''' constructor hosts the shared skin control and loads the skin, Load builds the ribbon, Home tab
''' and status bar, and VisibleChanged themes the frame once the window is shown.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Shared, so every MainForm instance adds and uses the same skin control.
    ''' </summary>
    Private Shared skinFramework As New AxXtremeSkinFramework.AxSkinFramework

    Private Function RibbonBar() As XtremeCommandBars.RibbonBar
        ' Throws InvalidCastException unless the active menu bar is the ribbon added in
        ' MainForm_Load.
        Return CType(CommandBars.ActiveMenuBar, XtremeCommandBars.RibbonBar)
    End Function

    Public Sub New()

        skinFramework.BeginInit()
        Me.Controls.Add(skinFramework)
        skinFramework.EndInit()

        skinFramework.LoadSkin("Office2007.cjstyles", "")
        
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.StartPosition = FormStartPosition.Manual
        ' Centres the form on the primary screen's working area, e.g. a working height of 1040 and
        ' a form height of 500 give a Top of 270.
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ribbon As XtremeCommandBars.RibbonBar = CommandBars.AddRibbonBar("Ribbon Bar")
        ribbon.EnableDocking(XtremeCommandBars.XTPToolBarFlags.xtpFlagStretched)

        ribbon.AddSystemButton()
        Dim home As XtremeCommandBars.RibbonTab = ribbon.InsertTab(1, "Home")
        ribbon.SelectedTab = home

        Dim statusBar As XtremeCommandBars.StatusBar = CommandBars.StatusBar
        statusBar.AddPane(0)
        statusBar.AddPane(59137)
        statusBar.AddPane(59138)
        statusBar.AddPane(59139)
        statusBar.SetPaneText(0, "Ready")
        statusBar.FindPane(0).Width = 100
        statusBar.Visible = True

    End Sub

#Region "Automatic SkinFramework Theming"

    Private Sub btnClickMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClickMe.Click
        MessageBox.Show("Is this MessageBox themed?")
    End Sub

    Private Sub MainForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Skips hide events, so theming runs only when the form becomes visible.
        If Not Visible Then Return
        skinFramework.ApplyWindow(Handle.ToInt32)
        skinFramework.RemoveWindow(Handle.ToInt32)
        RibbonBar.EnableFrameTheme()
        
    End Sub

#End Region

End Class
