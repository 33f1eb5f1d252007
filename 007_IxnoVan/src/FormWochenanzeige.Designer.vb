<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWochenanzeige
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.flow_Kalender = New System.Windows.Forms.FlowLayoutPanel
        Me.ll_AddItems = New System.Windows.Forms.LinkLabel
        Me.timer_Flow_Act = New System.Windows.Forms.Timer(Me.components)
        Me.ll_close = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'flow_Kalender
        '
        Me.flow_Kalender.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.flow_Kalender.AutoScroll = True
        Me.flow_Kalender.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flow_Kalender.Location = New System.Drawing.Point(3, 25)
        Me.flow_Kalender.Name = "flow_Kalender"
        Me.flow_Kalender.Size = New System.Drawing.Size(681, 348)
        Me.flow_Kalender.TabIndex = 0
        '
        'll_AddItems
        '
        Me.ll_AddItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_AddItems.AutoSize = True
        Me.ll_AddItems.Location = New System.Drawing.Point(490, 9)
        Me.ll_AddItems.Name = "ll_AddItems"
        Me.ll_AddItems.Size = New System.Drawing.Size(88, 13)
        Me.ll_AddItems.TabIndex = 1
        Me.ll_AddItems.TabStop = True
        Me.ll_AddItems.Text = "Ansicht erweitern"
        '
        'timer_Flow_Act
        '
        Me.timer_Flow_Act.Enabled = True
        '
        'll_close
        '
        Me.ll_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_close.AutoSize = True
        Me.ll_close.Location = New System.Drawing.Point(584, 9)
        Me.ll_close.Name = "ll_close"
        Me.ll_close.Size = New System.Drawing.Size(90, 13)
        Me.ll_close.TabIndex = 2
        Me.ll_close.TabStop = True
        Me.ll_close.Text = "Fenster schließen"
        '
        'FormWochenanzeige
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 375)
        Me.Controls.Add(Me.ll_close)
        Me.Controls.Add(Me.ll_AddItems)
        Me.Controls.Add(Me.flow_Kalender)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormWochenanzeige"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Wochenanzeige"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents flow_Kalender As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ll_AddItems As System.Windows.Forms.LinkLabel
    Friend WithEvents timer_Flow_Act As System.Windows.Forms.Timer
    Friend WithEvents ll_close As System.Windows.Forms.LinkLabel
End Class
