Imports Microsoft.office.interop
Imports System.data
Imports System.data.oleDb
Imports System.Web
Imports System.Web.Services
Imports System.math
Imports Microsoft.Win32
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Qios.DevSuite.Components
Imports Qios.DevSuite.Components.Ribbon

Partial Public Class FormKalenderV2
    Inherits QRibbonForm
End Class
