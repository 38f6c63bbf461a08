''' <summary>
''' Declares the FrmVIP_Val class without adding any members or event handlers here.
''' </summary>
Public Class FrmVIP_Val

End Class
