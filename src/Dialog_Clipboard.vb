''' <summary>
''' Shown modally by FormMain while copied text is taken in as terms; FormMain writes lblStatus.
''' </summary>
Public Class Dialog_Clipboard

End Class
