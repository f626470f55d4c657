' Stand-in for Microsoft Word: the Wd… enumerations that src/ names, with Word's values.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdGoToItem
        wdGoToBookmark = -1
        wdGoToTable = 2
    End Enum

    Public Enum WdGoToDirection
        wdGoToAbsolute = 1
        wdGoToNext = 2
    End Enum

    Public Enum WdInformation
        wdActiveEndSectionNumber = 2
        wdActiveEndPageNumber = 3
    End Enum

    Public Enum WdProtectionType
        wdNoProtection = -1
        wdAllowOnlyFormFields = 2
    End Enum

    Public Enum WdRecoveryType
        wdFormatOriginalFormatting = 16
    End Enum

    Public Enum WdFieldType
        wdFieldEmpty = -1
    End Enum

End Namespace
