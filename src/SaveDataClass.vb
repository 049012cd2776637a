''' <summary>
''' Plain public fields holding font, colour, border, shade, message and save settings, with no
''' behaviour of their own.
''' </summary>
Public Class SaveDataClass
    Public UFontFamily As String
    Public UFontStyle As Integer
    Public UFontSize As Single
    Public UBaseFontColor As Integer
    Public UBaseFontBorder As Integer
    Public UBaseFontBorderWidth As Integer
    Public UBaseFontShade As Integer
    Public UBaseFontShadeOn As Boolean
    Public UDefaultIMMessage As String
    Public USaveAuto As Integer
    Public USaveSound As Integer
End Class
