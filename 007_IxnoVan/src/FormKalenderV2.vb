' Declares the fields of the partial form class FormKalenderV2, which derives from the Qios
' QRibbonForm; no member here has a body. The fields fall into groups: the child controls and
' ribbon menu items, the bitmaps with their sizes and counters, the items last clicked, several
' background threads, and state for printing and online sync. Each thread field sits beside its
' own running, cancel and close-after flags, and all are plain instance fields, so every thread
' holding this form reads and writes the same values. Initializers run in declaration order when
' the form is constructed, so ComplAppList_DaysToRead reads ml_Termine at that moment.
Imports Microsoft.office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls and items are declared WithEvents so that handlers bound with Handles clauses
    ''' stay attached when a field is reassigned; each field stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Friend WithEvents pb_HG_Cockpit As System.Windows.Forms.PictureBox
    Friend WithEvents panel_Cockpit As System.Windows.Forms.Panel
    Friend WithEvents btn_menueToggle As System.Windows.Forms.Button
    Friend WithEvents Panel_TerminInfo As System.Windows.Forms.Panel
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents QRibbonApplicationButton1 As Qios.DevSuite.Components.Ribbon.QRibbonApplicationButton
    Friend WithEvents StartMenue As IxnoVan.Form_StartMenueWindow
    Friend WithEvents pb_TerminInfo As System.Windows.Forms.PictureBox
    Friend WithEvents btn_1 As IxnoVan.ucFlatButton
    Friend WithEvents btn_7 As IxnoVan.ucFlatButton
    Friend WithEvents btn_14 As IxnoVan.ucFlatButton
    Friend WithEvents btn_31 As IxnoVan.ucFlatButton
    Friend WithEvents btn_links As IxnoVan.ucFlatButton
    Friend WithEvents btn_rechts As IxnoVan.ucFlatButton
    Friend WithEvents btn_heute As IxnoVan.ucFlatButton
    Friend WithEvents pb_Trenner5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Trenner4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Trenner3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Trenner2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Trenner1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Cockpit_rechts As IxnoVan.ucFlatButton
    Friend WithEvents btn_Cockpit_heute As IxnoVan.ucFlatButton
    Friend WithEvents btn_Cockpit_links As IxnoVan.ucFlatButton
    Friend WithEvents pb_Trenner7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Trenner6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_LineMousePos As System.Windows.Forms.Panel
    Friend WithEvents btn_RecallSystem As System.Windows.Forms.Button
    Friend WithEvents Btn_NeuerRecall As System.Windows.Forms.Button
    Friend WithEvents Panel_Uhrzeit As System.Windows.Forms.Panel
    Friend WithEvents picbox_Uhrzeit As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_LineMousePos_Uhr As System.Windows.Forms.Panel
    Friend WithEvents QRibbonLaunchBar1 As Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
    Friend WithEvents mi_Drucken As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_Terminsuche As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Terminzettel As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_TerminzettelQMED As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Terminzettel_QMED_1M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Terminzettel_QMED_3M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Terminzettel_QMED_6M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Terminzettel_QMED_12M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Terminzettel_QMED_24M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeSeparator1 As Qios.DevSuite.Components.QCompositeSeparator
    Friend WithEvents mi_AnsichtDrucken As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_AnsichtAlsBitmap As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Pinboard As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_WebTermin As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_FitWidth As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_FitHeight As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_BreiteEinstellen As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_HoeheEinstellen As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents mi_Breite_S As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Breite_M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Breite_L As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Breite_XL As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Hoehe_S As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Hoehe_M As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Hoehe_L As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents mi_Hoehe_XL As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents RecallSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can touch
    ''' controls directly, unlike code running on the Thread fields further down.
    ''' </summary>
    Friend WithEvents TimerOnlineSync As System.Windows.Forms.Timer
    Friend WithEvents picbox_onlineSyncInProgress As System.Windows.Forms.PictureBox
    Friend WithEvents picBox_onlineSyncInProgress_silent As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Status As System.Windows.Forms.Label
    Friend WithEvents picbox_Wait As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Public and uninitialized, so it reads 0 until a caller sets it.
    ''' </summary>
    Public AnzahlTageAnzeigen As Integer

    ''' <summary>
    ''' Like the other fields without initializers, each one starts at its type's default: 0 for
    ''' Integer, False for Boolean and Nothing for PageSettings.
    ''' </summary>
    Private MySettingsTabPage As Integer
    Private storedPageSettings As System.Drawing.Printing.PageSettings
    Private globalerZeilenCounter As Integer
    Private ListViewRessIsNothing As Boolean
    Private DateTimeChanged As Boolean

    Private AMPx_U_D As Integer
    Private AMPy_U_D As Integer
    Private AMPx_K As Integer
    Private AMPy_K As Integer

    Private ScrollStateY As Integer
    Private ScrollStateX As Integer

    ''' <summary>
    ''' Until assigned, ClickedDate holds Date.MinValue, and the three public Clicked fields below
    ''' are Nothing.
    ''' </summary>
    Private ClickedDate As Date
    Public ClickedTermin As ClassTermin
    Public ClickedRess As ClassRessource
    Public ClickedGrid As Class_Termin_Grid
    Private oldClickedGrid As Class_Termin_Grid
    ''' <summary>
    ''' Shared, so one ClassTermin is held per process and seen by every instance of this form; it
    ''' is created once, when the class is first initialized, not for each form.
    ''' </summary>
    Friend Shared CopiedTermin As New ClassTermin

    ''' <summary>
    ''' The constants take the consecutive values 0 through 15 with no gaps or duplicates; inserting
    ''' an entry in the middle means renumbering every constant after it to keep that sequence.
    ''' </summary>
    Public Const CM_NEUER_TERMIN As Integer = 0
    Public Const CM_TERMIN_OEFFNEN As Integer = 1
    Public Const CM_TERMIN_EINF As Integer = 2
    Public Const CM_SEP_OBEN As Integer = 3
    Public Const CM_ZU_DATUM As Integer = 4
    Public Const CM_TERMINLISTE As Integer = 5
    Public Const CM_UMSCHALTEN As Integer = 6
    Public Const CM_AUSSCHNEIDEN As Integer = 7
    Public Const CM_KOPIEREN As Integer = 8
    Public Const CM_FOLGETERMIN As Integer = 9
    Public Const CM_PATIENT_AUFRUFEN As Integer = 10
    Public Const CM_SEP_UNTEN As Integer = 11
    Public Const CM_TERMIN_LOE As Integer = 12
    Public Const CM_EINSTELLUNGEN As Integer = 13
    Public Const CM_SEP_GANZUNTEN As Integer = 14
    Public Const CM_WOCHENANZEIGE As Integer = 15

    Public BMP_PicCount As Integer

    ''' <summary>
    ''' The arrays are declared without bounds, so each is Nothing until it is ReDim'ed or assigned,
    ''' and indexing them before then throws a NullReferenceException.
    ''' </summary>
    Public BMP_KalGrid() As Bitmap
    Public BMP_KalUeb() As Bitmap
    Public BMP_KalUebDat() As Bitmap

    ''' <summary>
    ''' The element type is Object, so the array can hold values of any type, and each element needs
    ''' a cast before it is used as something more specific.
    ''' </summary>
    Public BMP_KalGridZuBMPArrays() As Object

    Public KalGridjeArray() As Class_Termin_Grid

    Public BMP_Scroll_From As Bitmap
    Public BMP_Scroll_U_From As Bitmap
    Public BMP_Scroll_UD_From As Bitmap
    Public BMP_Scroll_To As Bitmap
    Public BMP_Scroll_U_To As Bitmap
    Public BMP_Scroll_UD_To As Bitmap

    Public BMP_ScrollToRight As Boolean

    ''' <summary>
    ''' All start at 0; BMP_Count_Akt and BMP_Count_Akt_s are separate fields, so updating one
    ''' leaves the other as it was.
    ''' </summary>
    Public WorkerThreadRefreshTime As Integer
    Public BMP_Hoehe As Integer
    Public BMP_Breite As Integer
    Public BMP_GridCount As Integer
    Public BMP_GridBreite As Integer
    Public BMP_Count_Akt As Integer
    Public BMP_Count_Akt_s As Integer
    Public bmp_Start_Datum As Date

    Public BMP_Print_Kal As Bitmap
    Public BMP_Print_Kal_U As Bitmap
    Public BMP_Print_Kal_UD As Bitmap

    Private count As Integer

    Public RefreshRunning As Boolean
    ''' <summary>
    ''' Each worker group pairs a Thread reference with running, cancel and close-after Booleans;
    ''' the Thread stays Nothing until one is created and assigned.
    ''' </summary>
    Public WorkerArrayList As System.Threading.Thread
    Public WorkerArrayListrunning As Boolean
    Public WorkerArrayListcancel As Boolean
    Public WorkerArrayListCloseAfter As Boolean

    Public WorkerCurrentBMP As System.Threading.Thread
    Public WorkerCurrentBMPrunning As Boolean
    Public WorkerCurrentBMPcancel As Boolean
    Public WorkerCurrentBMPCloseAfter As Boolean

    Public WorkerRefreshGridByDateInCurrentBMP As System.Threading.Thread
    Public WorkerRefreshGridByDateInCurrentBMP_StartDate As Date
    Public WorkerRefreshGridByDateInCurrentBMP_EndDate As Date
    Public WorkerRefreshGridByDateInCurrentBMP_running As Boolean
    Public WorkerRefreshGridByDateInCurrentBMP_CloseAfter As Boolean
    Public WorkerRefreshGridByDateInCurrentBMP_Cancel As Boolean

    Public WorkerRefreshAllGrids As System.Threading.Thread
    Public WorkerRefreshAllGrids_running As Boolean
    Public WorkerRefreshAllGrids_cancel As Boolean
    Public WorkerRefreshAllGrids_CloseAfter As Boolean

    Public WorkerRefreshAllGridsByDate As System.Threading.Thread
    Public WorkerRefreshAllGridsByDate_running As Boolean
    Public WorkerRefreshAllGridsByDate_cancel As Boolean
    Public WorkerRefreshAllGridsByDate_CloseAfter As Boolean

    Public WorkerScrollToNextBMP As System.Threading.Thread
    Public WorkerScrollToNextBMP_running As Boolean
    Public WorkerScrollToNextBMP_cancel As Boolean
    Public WorkerScrollToNextBMP_CloseAfter As Boolean

    ''' <summary>
    ''' Unlike the public worker groups above, this thread and its three flags are Private, so only
    ''' code inside FormKalenderV2 can start it or change its flags.
    ''' </summary>
    Private WorkerRefreshByIndex As Threading.Thread
    Private WorkerRefreshByIndex_running As Boolean
    Private WorkerRefreshByIndex_cancel As Boolean
    Private WorkerRefreshByIndex_CloseAfter As Boolean

    Public CloseFast As Boolean
    '###### QMED ######
    Public FirstStart As Boolean
    Public CallQMedProcess As Boolean
    '###################

    Public MultipleInstance As Boolean

    Public PatientJustClicked As Boolean

    ' The complete list is read from ml_StartDate for as many days as ml_Termine has day slots.
    Private ComplAppList_DaysToRead As Integer = UBound(ml_Termine)
    Private ComplAppList_DaysBackActual As Integer
    Private ComplAppList_DaysBackCompl As Integer

    Private Winrar As String

    Private WithEvents liRecentDoc As Qios.DevSuite.Components.QCompositeMenuItem

    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private declarations around it.
    ''' </summary>
    Dim Log As String
    Dim msStart As Double

    Public FormShown As Boolean
    Private FormIsActive As Boolean
    Private ResizeIsActive As Boolean
    Private PrintMode As Integer
    Private PrintDatVon As Date
    Private PrintDatBis As Date

    ''' <summary>
    ''' Each form instance creates its own 10-point Arial font during construction.
    ''' </summary>
    Private myFont As New Font("Arial", 10)

    ''' <summary>
    ''' A Visual Basic Collection is 1-based, so its first item is at index 1, not 0.
    ''' </summary>
    Public Stack As New Collection
    Public ThreadUhrzeit As Threading.Thread
    Public Uhr_AddOn_Running As Boolean

    Private LastMousePos As Point
    Private LastPosTime As Date
    Private TempDat As Date
    ''' <summary>
    ''' Nothing until a Form_SelectArchivDB instance is assigned.
    ''' </summary>
    Private SelectDLG As Form_SelectArchivDB

    ''' <summary>
    ''' The sync thread, its log collection and its running flag are kept together, and the log
    ''' collection exists from construction on, so adding to it never needs a Nothing check.
    ''' </summary>
    Private OnlineSyncWorker As System.Threading.Thread
    Private OnlineSyncLogs As New Collection
    Private OnlineSyncRunning As Boolean
End Class
