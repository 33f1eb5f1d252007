<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFlatButton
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
        Me.components = New System.ComponentModel.Container()
        Me.pb_Image = New System.Windows.Forms.PictureBox()
        Me.Timer_SetInitalImage = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pb_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_Image
        '
        Me.pb_Image.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pb_Image.BackColor = System.Drawing.Color.Transparent
        Me.pb_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pb_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Image.Location = New System.Drawing.Point(0, 0)
        Me.pb_Image.Name = "pb_Image"
        Me.pb_Image.Size = New System.Drawing.Size(150, 50)
        Me.pb_Image.TabIndex = 0
        Me.pb_Image.TabStop = False
        '
        'Timer_SetInitalImage
        '
        Me.Timer_SetInitalImage.Interval = 500
        '
        'ucFlatButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pb_Image)
        Me.Name = "ucFlatButton"
        Me.Size = New System.Drawing.Size(150, 50)
        CType(Me.pb_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pb_Image As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_SetInitalImage As System.Windows.Forms.Timer
End Class
