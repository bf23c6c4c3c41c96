<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            Me.Controls.Remove(Me.CommandBars)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
            Me.CommandBars.Dispose()
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.CommandBars = New AxXtremeCommandBars.AxCommandBars
        Me.btnClickMe = New System.Windows.Forms.Button
        CType(Me.CommandBars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBars
        '
        Me.CommandBars.Enabled = True
        Me.CommandBars.Location = New System.Drawing.Point(12, 12)
        Me.CommandBars.Name = "CommandBars"
        Me.CommandBars.OcxState = CType(resources.GetObject("CommandBars.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommandBars.Size = New System.Drawing.Size(24, 24)
        Me.CommandBars.TabIndex = 0
        '
        'btnClickMe
        '
        Me.btnClickMe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClickMe.Location = New System.Drawing.Point(77, 182)
        Me.btnClickMe.Name = "btnClickMe"
        Me.btnClickMe.Size = New System.Drawing.Size(138, 23)
        Me.btnClickMe.TabIndex = 1
        Me.btnClickMe.Text = "Is this button themed?"
        Me.btnClickMe.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.btnClickMe)
        Me.Controls.Add(Me.CommandBars)
        Me.Name = "MainForm"
        Me.Text = "MainForm"
        CType(Me.CommandBars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CommandBars As AxXtremeCommandBars.AxCommandBars
    Friend WithEvents btnClickMe As System.Windows.Forms.Button

End Class
