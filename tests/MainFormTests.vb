''' <summary>
''' Each test shows its own main form through ShowMainForm and inspects the controls that its load
''' and show handlers build: window position, ribbon, status-bar panes, the frame theme, the
''' button's message box and disposal on close.
''' </summary>
Public Class MainFormTests

    Private Shared Function ShowMainForm() As Office2007.MainForm
        Dim form As New Office2007.MainForm()
        form.Show()
        ' DoEvents pumps queued messages so events posted after Show, such as Shown, have run
        ' before the caller asserts.
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub StartCentresTheWindowOnTheWorkingArea()
        Using form = ShowMainForm()
            Dim area = Screen.PrimaryScreen.WorkingArea
            ' The range accepts either rounding of an odd leftover; for example, area height 1040
            ' and form height 301 give 739 \ 2 = 369 up to 740 \ 2 = 370.
            Assert.InRange(form.Top, (area.Height - form.Height) \ 2, (area.Height - form.Height + 1) \ 2)
            Assert.InRange(form.Left, (area.Width - form.Width) \ 2, (area.Width - form.Width + 1) \ 2)
        End Using
    End Sub

    <Fact>
    Public Sub LoadAddsTheRibbonAndTheStatusBar()
        Using form = ShowMainForm()
            Dim ribbon = Assert.IsType(Of XtremeCommandBars.RibbonBar)(form.CommandBars.ActiveMenuBar)
            Assert.Equal(DockStyle.Top, ribbon.Dock)
            Assert.Equal("Home", ribbon.SelectedTab.Text)

            Dim statusBar = form.CommandBars.StatusBar
            Assert.True(statusBar.Visible)
            Assert.Equal(4, statusBar.Items.Count)
            ' FindPane looks panes up by the id's string as item name, so 0 and 59139 are pane
            ' ids, not indexes.
            Assert.Equal("Ready", statusBar.FindPane(0).Text)
            Assert.Equal(100, statusBar.FindPane(0).Width)
            Assert.NotNull(statusBar.FindPane(59139))
        End Using
    End Sub

    <Fact>
    Public Sub ShowingTheWindowTurnsTheRibbonFrameThemeOn()
        Using form = ShowMainForm()
            Assert.True(CType(form.CommandBars.ActiveMenuBar, XtremeCommandBars.RibbonBar).FrameThemeEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheButtonOpensAModalMessageBox()
        Using form = ShowMainForm()
            Dim messageBox As Form = Nothing
            Dim modal As Boolean
            ' PerformClick blocks while the message box runs its own message loop, and that loop
            ' still raises Tick, so the timer can find the box, record Modal and close it, letting
            ' PerformClick return.
            Using closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick,
                    Sub()
                        messageBox = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot form)
                        If messageBox IsNot Nothing Then
                            closer.Stop()
                            modal = messageBox.Modal
                            messageBox.Close()
                        End If
                    End Sub
                closer.Start()
                form.btnClickMe.PerformClick()
            End Using
            Assert.NotNull(messageBox)
            Assert.True(modal)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDisposesTheCommandBars()
        ' No Using here: closing a modeless form disposes it, and the test checks that disposal
        ' reaches CommandBars.
        Dim form = ShowMainForm()
        form.Close()
        Assert.True(form.CommandBars.IsDisposed)
    End Sub

End Class
