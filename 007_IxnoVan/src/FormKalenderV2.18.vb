Partial Public Class FormKalenderV2
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

End Class
