Option Strict Off
Option Explicit On

''' <summary>
''' Values shared by every part of MainForm. The licence values are set once at start from the
''' vendor site's answer (ApplicationEvents.vb) and stay unlicensed when it cannot be reached.
''' </summary>
Module Globals

    ' Folder of the BRIDGframe models; the start takes it from My.Settings.BRIDGframePath.
    Public FilePath As String
    ' Password passed when Input unprotects and protects its sheets.
    Public PW As String = "SHEET_PASSWORD_PLACEHOLDER"
    ' Set while the form closes and cleared once a SyreRo model has loaded (SSTab1_LostFocus).
    Public Loading As Boolean

    Public Info_NotValid As String = "Information Not Valid - Design 3 Not Synchronized"
    Public Caption_Invalid As String = "SyreRo - Invalid"

    ' Current SyreRo model version named by the vendor site; Nothing when the site was not
    ' reached.
    Public ModelVersion As String
    ' Licence status shown on the File tab, e.g. "Demo".
    Public RegStatus As String
    ' "Y" or "R" is licensed; anything else is demo mode.
    Public Valid As String
    ' This computer's ID: SerialNum is shown, RealSerial is compared.
    Public SerialNum As String
    Public RealSerial As String
    Public ExpDate As Date

End Module
