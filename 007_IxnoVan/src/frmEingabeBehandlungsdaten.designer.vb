<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEingabeBehandlungsdaten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEingabeBehandlungsdaten))
        Me.btn_Ok = New System.Windows.Forms.Button
        Me.txt_BDatEintrag = New System.Windows.Forms.TextBox
        Me.cbx_EintragInBDat = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btn_Ok
        '
        Me.btn_Ok.Location = New System.Drawing.Point(249, 68)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_Ok.TabIndex = 0
        Me.btn_Ok.Text = "Ok"
        Me.btn_Ok.UseVisualStyleBackColor = True
        '
        'txt_BDatEintrag
        '
        Me.txt_BDatEintrag.Location = New System.Drawing.Point(12, 38)
        Me.txt_BDatEintrag.Name = "txt_BDatEintrag"
        Me.txt_BDatEintrag.Size = New System.Drawing.Size(312, 20)
        Me.txt_BDatEintrag.TabIndex = 1
        '
        'cbx_EintragInBDat
        '
        Me.cbx_EintragInBDat.AutoSize = True
        Me.cbx_EintragInBDat.Location = New System.Drawing.Point(12, 15)
        Me.cbx_EintragInBDat.Name = "cbx_EintragInBDat"
        Me.cbx_EintragInBDat.Size = New System.Drawing.Size(162, 17)
        Me.cbx_EintragInBDat.TabIndex = 2
        Me.cbx_EintragInBDat.Text = "Eintrag in Behandlungsdaten"
        Me.cbx_EintragInBDat.UseVisualStyleBackColor = True
        '
        'frmEingabeBehandlungsdaten
        '
        Me.AcceptButton = Me.btn_Ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 103)
        Me.Controls.Add(Me.cbx_EintragInBDat)
        Me.Controls.Add(Me.txt_BDatEintrag)
        Me.Controls.Add(Me.btn_Ok)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEingabeBehandlungsdaten"
        MyBase.Text = "Behandlungsdateneintrag"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Ok As System.Windows.Forms.Button
    Friend WithEvents txt_BDatEintrag As System.Windows.Forms.TextBox
    Friend WithEvents cbx_EintragInBDat As System.Windows.Forms.CheckBox
End Class
