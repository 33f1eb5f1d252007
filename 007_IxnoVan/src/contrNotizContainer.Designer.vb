<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contrNotizContainer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(contrNotizContainer))
        Me.flow_Notiz = New System.Windows.Forms.FlowLayoutPanel
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.ll_Neu = New System.Windows.Forms.LinkLabel
        Me.ll_Aktualisieren = New System.Windows.Forms.LinkLabel
        Me.ll_AlleAnzeigen = New System.Windows.Forms.LinkLabel
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'flow_Notiz
        '
        Me.flow_Notiz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flow_Notiz.AutoScroll = True
        Me.flow_Notiz.BackgroundImage = CType(resources.GetObject("flow_Notiz.BackgroundImage"), System.Drawing.Image)
        Me.flow_Notiz.Location = New System.Drawing.Point(3, 27)
        Me.flow_Notiz.Name = "flow_Notiz"
        Me.flow_Notiz.Padding = New System.Windows.Forms.Padding(10)
        Me.flow_Notiz.Size = New System.Drawing.Size(614, 354)
        Me.flow_Notiz.TabIndex = 0
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.Location = New System.Drawing.Point(573, 54)
        Me.TrackBar1.Maximum = 300
        Me.TrackBar1.Minimum = 10
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(45, 303)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackBar1.Value = 100
        Me.TrackBar1.Visible = False
        '
        'll_Neu
        '
        Me.ll_Neu.AutoSize = True
        Me.ll_Neu.LinkColor = System.Drawing.Color.White
        Me.ll_Neu.Location = New System.Drawing.Point(3, 8)
        Me.ll_Neu.Name = "ll_Neu"
        Me.ll_Neu.Size = New System.Drawing.Size(60, 13)
        Me.ll_Neu.TabIndex = 3
        Me.ll_Neu.TabStop = True
        Me.ll_Neu.Text = "Neue Notiz"
        '
        'll_Aktualisieren
        '
        Me.ll_Aktualisieren.AutoSize = True
        Me.ll_Aktualisieren.LinkColor = System.Drawing.Color.White
        Me.ll_Aktualisieren.Location = New System.Drawing.Point(69, 8)
        Me.ll_Aktualisieren.Name = "ll_Aktualisieren"
        Me.ll_Aktualisieren.Size = New System.Drawing.Size(67, 13)
        Me.ll_Aktualisieren.TabIndex = 4
        Me.ll_Aktualisieren.TabStop = True
        Me.ll_Aktualisieren.Text = "Aktualisieren"
        '
        'll_AlleAnzeigen
        '
        Me.ll_AlleAnzeigen.AutoSize = True
        Me.ll_AlleAnzeigen.LinkColor = System.Drawing.Color.White
        Me.ll_AlleAnzeigen.Location = New System.Drawing.Point(142, 8)
        Me.ll_AlleAnzeigen.Name = "ll_AlleAnzeigen"
        Me.ll_AlleAnzeigen.Size = New System.Drawing.Size(109, 13)
        Me.ll_AlleAnzeigen.TabIndex = 5
        Me.ll_AlleAnzeigen.TabStop = True
        Me.ll_AlleAnzeigen.Text = "Alle Notizen anzeigen"
        '
        'contrNotizContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.ll_AlleAnzeigen)
        Me.Controls.Add(Me.ll_Aktualisieren)
        Me.Controls.Add(Me.flow_Notiz)
        Me.Controls.Add(Me.ll_Neu)
        Me.Controls.Add(Me.TrackBar1)
        Me.Name = "contrNotizContainer"
        Me.Size = New System.Drawing.Size(620, 384)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents flow_Notiz As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ll_Neu As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Aktualisieren As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_AlleAnzeigen As System.Windows.Forms.LinkLabel

End Class
