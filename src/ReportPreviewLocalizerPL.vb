' Prefixes every print preview string with "PL" and prints the string ID and base text to the
' debug output.
Option Compare Text
Imports DevExpress.XtraPrinting.Localization

Public Class ReportPreviewLocalizerPL
    Inherits PreviewLocalizer

    Public Overrides Function GetLocalizedString(id As PreviewStringId) As String
        Debug.Print(id.ToString() & MyBase.GetLocalizedString(id))
        Return "PL" & MyBase.GetLocalizedString(id)
    End Function

    Public Overrides ReadOnly Property Language As String
        Get
            Return "PL"
        End Get
    End Property
End Class
