Option Compare Text
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Texts come from whichever language file is loaded in Globals.Lang, so the buttons follow the
''' chosen language.
''' </summary>
Public Class PolishLocalizer
    Inherits DevExpress.XtraEditors.Controls.Localizer

    ''' <summary>
    ''' OK and Cancel reuse the message box button texts. Every unmapped id gets the base
    ''' localizer's text.
    ''' </summary>
    Public Overrides Function GetLocalizedString(id As StringId) As String
        ' Configuration.Globals.Lang is read on every call, so each text comes from the language
        ' file loaded at the moment the control asks for it, not when this localizer was set up.
        Select Case id
            Case StringId.XtraMessageBoxAbortButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxAbortButtonText)
            Case StringId.XtraMessageBoxCancelButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxCancelButtonText)
            Case StringId.XtraMessageBoxIgnoreButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxIgnoreButtonText)
            Case StringId.XtraMessageBoxNoButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxNoButtonText)
            Case StringId.XtraMessageBoxOkButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxOkButtonText)
            Case StringId.XtraMessageBoxRetryButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxRetryButtonText)
            Case StringId.XtraMessageBoxYesButtonText
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxYesButtonText)
            ' The empty-value text of look-up editors maps to the ValueIsNull entry rather than to
            ' one of the button entries.
            Case StringId.LookUpEditValueIsNull
                Return Configuration.Globals.Lang.GetText(Translation.msg.ValueIsNull)
            Case StringId.NavigatorTextStringFormat
                Return Configuration.Globals.Lang.GetText(Translation.msg.NavigatorTextStringFormat)
            ' The general OK and Cancel ids share the message-box button entries, so editing
            ' either entry in a language file changes both places.
            Case StringId.OK
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxOkButtonText)
            Case StringId.Cancel
                Return Configuration.Globals.Lang.GetText(Translation.msg.MessageBoxCancelButtonText)
            ' Any id not matched above, including the remaining message-box ids, keeps the base
            ' localizer's text, so its wording is not taken from Globals.Lang here.
            Case Else
                Return MyBase.GetLocalizedString(id)
        End Select
    End Function
End Class
