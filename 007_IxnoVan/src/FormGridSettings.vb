' Designer-generated half of a settings window built on a ribbon form. It declares the window's
' labels, buttons, check boxes, numeric up-downs, property grid, tab page and tooltip. Beside the
' controls it holds public fields for setting values, holiday arrays and a grid reference. Cleanup
' runs through the overridden Dispose, which releases the designer's component container before
' handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormGridSettings
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if releasing the container
        ' throws, so the form's own window resources are still freed.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not from the
            ' finalizer, and only when it exists; it stays Nothing when the form has no non-visual
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses, and Friend
    ''' makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_Sucheinstellungen As Qios.DevSuite.Components.QButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn_Druckeinstellungen As Qios.DevSuite.Components.QButton
    Friend WithEvents cbx_Uhrzeit_AddOn As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Uhrzeit_AddOn_Font As Qios.DevSuite.Components.QButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_Patientenverwaltung As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_Reorg As Qios.DevSuite.Components.QButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn_ImportDB As Qios.DevSuite.Components.QButton
    Friend WithEvents tp_Programm As Qios.DevSuite.Components.QTabPage
    Friend WithEvents PropGrid_MySettings As System.Windows.Forms.PropertyGrid
    Friend WithEvents cbx_GlobaleTerminliste As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_OutlookSync As Qios.DevSuite.Components.QButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbx_SlowMachine As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numUpDwn_MaxSpalten As Qios.DevSuite.Components.QNumericUpDown
    Friend WithEvents numUpDown_DaysBack As Qios.DevSuite.Components.QNumericUpDown
    Friend WithEvents btn_EinstellungenLöschen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_AlleTermine As Qios.DevSuite.Components.QButton
    Friend WithEvents Label18 As System.Windows.Forms.Label

    ''' <summary>
    ''' These are plain public fields, so any code holding a reference to the form reads and writes
    ''' them directly.
    ''' </summary>
    Public GecachteElemente As Decimal
    Public AktualisierungMinuten As Decimal
    Public TerminFont As Font
    Public HintergrundDeaktivieren As Boolean
    Public FeiertagsTerminStartUhr As Integer
    Public FeiertagsTerminEndeUhr As Integer
    Public UhrzeitAddOn As Boolean
    Public DaysBackActual As Integer
    Public MaxSpalten As Integer
    Public DemoRessource As ClassRessource
    ''' <summary>
    ''' Arrays declared without a size are Nothing until assigned, so code reading them must check
    ''' for that first.
    ''' </summary>
    Public AlleFeiertage() As TypeFeiertag
    Public ErlaubteFeiertage() As TypeFeiertag
    Public ErlaubteFeiertage_str As String

    ''' <summary>
    ''' Both references start as Nothing, since nothing in this class assigns them.
    ''' </summary>
    Public This_TerminGrid As Class_Termin_Grid
    Private MyStyle As Class_FormStyle

End Class
