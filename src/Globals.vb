''' <summary>
''' Holds public constants reachable program-wide without qualification, because members of a VB
''' Module are shared: a section key, a display name and five phone-code lookup labels.
''' </summary>
Module Globals
    Public Const m_section As String = "GlobalSearchReplace"
    Public Const m_friendlyName As String = "Global Search And Replace"

    Public Const m_lookInPhoneNone As String = "None"
    Public Const m_lookInPhoneCountryCodes As String = "Only look in country codes"
    Public Const m_lookInPhoneAreaCodes As String = "Only look in city/area codes"
    Public Const m_lookInPhonePrefixCodes As String = "Only look in prefix codes"
    Public Const m_lookInPhone4DigitCodes As String = "Only look in 4-digit codes"

End Module
