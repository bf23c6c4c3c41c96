' Stand-in for the ActiveX command bars control (interop AxXtremeCommandBars), which can't be had
' here: it docks its ribbon and status bar on the form that holds it, built on Windows Forms.
Namespace AxXtremeCommandBars

    Public Class AxCommandBars
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private statusBarValue As XtremeCommandBars.StatusBar

        Public Property OcxState As AxHost.State

        Public ReadOnly Property ActiveMenuBar As Control

        Public Sub New()
            ' The bars it docks on its form show; the control itself does not.
            Visible = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function AddRibbonBar(ByVal title As String) As XtremeCommandBars.RibbonBar
            Dim ribbon As New XtremeCommandBars.RibbonBar With {.Text = title}
            FindForm().Controls.Add(ribbon)
            _ActiveMenuBar = ribbon
            Return ribbon
        End Function

        Public ReadOnly Property StatusBar As XtremeCommandBars.StatusBar
            Get
                If statusBarValue Is Nothing Then
                    statusBarValue = New XtremeCommandBars.StatusBar With {.Visible = False, .Dock = DockStyle.Bottom}
                    FindForm().Controls.Add(statusBarValue)
                End If
                Return statusBarValue
            End Get
        End Property

    End Class

End Namespace
