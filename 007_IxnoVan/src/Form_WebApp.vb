' Partial designer half of a ribbon-style form that holds its child controls and a few form-level
' fields. Dispose releases the designer component container before handing off to the base form.
' The remaining fields keep a style object, a web calendar object, a patient object and three
' thread references for the form's other code.
Imports System
Imports System.Windows.Forms
Imports Microsoft.Office
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Threading
Imports IxnoVan.de.ixnovan.online
Imports Qios.DevSuite.Components
Imports IxnoVan.PraxisTablet
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_WebApp
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when called with disposing true, and only if it exists;
        ' the base Dispose still runs either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the form's other code bind to these controls' events.
    ''' </summary>
    Friend WithEvents PicBox_Preisliste As System.Windows.Forms.PictureBox
    Friend WithEvents lbox_Status As System.Windows.Forms.ListBox
    Friend WithEvents cbx_UserReg As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Ress_Info1 As Qios.DevSuite.Components.QTextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cbx_LoginFirst As System.Windows.Forms.CheckBox

    Dim MyStyle As Class_FormStyle
    Dim WebKal As de.ixnovan.online.Class_WebKal
    Dim MyPatient As ClassPPPatient
    Dim worker As Thread
    Dim workerDel As Thread
    Dim syncWorker As Thread
End Class
