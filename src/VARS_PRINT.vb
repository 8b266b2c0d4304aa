''' <summary>
''' Public drawing objects created once, when the module loads: a StringFormat and 9-point 굴림 fonts
''' in regular and bold.
''' </summary>
Module VARS_PRINT

    Public ALIGN_CENTER As New System.Drawing.StringFormat
    Public DEFAULT_FONT As New System.Drawing.Font("굴림", 9)
    Public DEFAULT_FONT_BOLD As New System.Drawing.Font("굴림", 9, System.Drawing.FontStyle.Bold)

End Module
