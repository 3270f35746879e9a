' Keeps a key-to-text dictionary of UI strings and applies it to WinForms, DevExpress, chart and
' report objects. Read fills the dictionary from a UTF-16 file of "key == value" lines at
' FilePath, then merges built-in English defaults, with the file's entries taking precedence; Save
' writes the dictionary back in the same format. GetText looks a key up and, when AutoAddText is
' on, records unknown keys with their default text, so a later Save exposes them for translation.
' The Translate overloads walk forms, control trees and collections, handing each object to
' TranslateSupportedObject, which picks the properties to rewrite by the object's short type name
' and raises UntranslatedObject for names it has no case for. Option Compare Text makes that name
' match and the other = string comparisons here case-insensitive, but dictionary keys stay
' case-sensitive.
Option Compare Text

Imports System.IO
Imports System.Threading

''' <summary>
''' All calls on an instance share the dictionary and the anyObject holder, and nothing here locks
''' them.
''' </summary>
Public Class Translation

	''' <summary>
	''' Each member's name, via ToString, is its dictionary key; the trailing comments hint at the
	''' local text, while PredefinedMessages_LoadDefault supplies the English defaults. Renaming a
	''' member changes its key, so a translation file keyed by the old name no longer matches it.
	''' </summary>
	Public Enum msg
		AppTitle_Rendatro_0_version_1_2_3 'nazwa programu z numerem wersji

		Txt_Deleting 'Usuwanie
		Title_err_connecting_RS232 'Nie można nawiązać połączenia RS232
		Title_error 'Błąd 
		Title_closing_program 'Zamykanie programu
		Title_Db_optimization 'optymalizacja bazy
		Title_Db_backup_and_new 'Nowa baza z backupem
		Title_Db_error 'Baza z błędem
		Title_Db_restoring 'przywracanie Bazy 
		Title_Db_select_source 'Wybierz plik zródłowy DB

		MSG_ThermoHigroBar_NotConnected_on_port_0_Probably_IsBusy 'Urzadzenie IXNEBEX nie jest podlaczone na porcie: {0}\r\nProbably is busy.
		Question_Are_you_sure_you_wish_to_0 'Czy jesteś pewien chęci {0} ?
		MSG_This_operation_override_DB 'Operacja ta nadpisze obecna baze danych.
		Txt_Close_program 'zamknąć program
		MSG_Compacting_database_0_Result_is_1 'Optymalizacja DB: {0}\r\nWynik = {1}
		MSG_Restoring_database_0_Result_is_OK 'Przywracanie bazy: {0}\r\nOK.
		MSG_Backup_db_0_Result_is_1_New_dn_is_ready 'Kopia bazy danych: {0}\r\nWynik = {1}. Nowa baza jest gotowa.

		Txt_Continue 'Kontynuuj
		Info_Database_files_with_weights 'Baza z plikami danych programu
		MSG_Archives_reading 'Odczyt archiwum
		MSG_Stay_loading_data 'Zostań załadować dane

		MessageBoxAbortButtonText
		MessageBoxCancelButtonText
		MessageBoxIgnoreButtonText
		MessageBoxNoButtonText
		MessageBoxOkButtonText
		MessageBoxRetryButtonText
		MessageBoxYesButtonText

		ValueIsNull '=[EditValue is null]
		NavigatorTextStringFormat 'Nawigator textstringformat Record {0} z {1}

		MSG_Report_loading 'Ładowanie raport

		Filtr_All 'Pokaż wszystko
		Filtr_In_this_month 'W tym miesiącu
		Filtr_In_this_week 'W tym tygodniu

		Please_Wait 'proszę chwile czekać ...
		MSG_Please_restart_program_to_take_effect 'Wymagane jest ponowne uruchomienie programu, aby zastosować zmiany

		Txt_finish_calibration 'zakończyć kalibracje
		Title_Closing_callibration '=Zamykanie procesu kalibracji

		Title_Save_results '=Zapisz wyniki kalibracji
		MSG_Incomplete_data_Please_fill_up '=Niepełne dane. Proszę wypełnić.
		MSG_Calibration_saved '=Kalibracja zakończona prawidłowo.
		Txt_Calibration_date '=Data kalibracji: 
		MSG_Select_pipette '=Wybierz pipetę !
		MSG_Insert_temperature_pressure '=Proszę wprowadzić temperaturę i ciśnienie
		MSG_Select_operators '=Wybierz operatorów 
		MSG_Write_serialNo_of_pipette '=Wpisz numer seryjny pipety
		Column_Volume_research_0 '=Objętość wyznaczona [{0}]
		Column_Weight_0 '=Ciężar [{0}]
		Column_Volume_0 '=Objętość [{0}]
		Column_Weight_measured_0 '=Ciężar [{0}]
		Column_Volume_count_0 '=Objętość z prawa [{0}]
		Title_Calibration_0 '=Kalibracja: {0}
		MSG_Incorrect_pipettes_measurement_range '=Nieprawidłowy pipety zakres pomiarów

		MSG_Result_counting_Please_wait '=Liczenie wyników. Proszę czekać.

		Title_Record_selecting '=Wybór rekordu
		MSG_Last_record_complete '=Ostatni rekord jest kompletny.
		MSG_Select_parameter_to_update '=Aby zaktualizować, wybierz parametr.
		Title_Selection_error '=Błędny wybór
		Title_Default_settings '=Domyślne ustawienia

		Txt_reset_calibration_parameters '=zresetować parametry kalibracji
		Title_Access_permition '=Zezwolenie dostępu
		Txt_Password '=Hasło
		Txt_select_value '=[wybierz]
		Title_Pipette_definition '=Definicja pipety
		Title_Pipette_definition_error '=Błąd w definicji pipety
	
		MSG_Incorrect_count_of_volumes '=Nieprawidłowa ilość zestawów
	
		Report_Accepted '=PRZYJĘTE
		Report_Discard '=ODRZUCONE

		PipetteType_Fixed '=Stała
		PipetteType_Variable_1_channel
		PipetteType_Variable_8_channels
		PipetteType_Variable_12_channels

		AllInOne '=Zbiorczy
		Daily '=Dzienne
		Weekly '=Tygodniowy
		Monthly '=Miesięczny
	End Enum

#Region " fields "

	''' <summary>
	''' Maps trimmed keys to display text. It is built with the default comparer, so unlike the
	''' Select Case below, keys differ by case: "Save" and "save" are separate entries.
	''' </summary>
	Private translationDict As Dictionary(Of String, String)

	''' <summary>
	''' Signature of the UntranslatedObject event: the object that was not handled and its runtime
	''' type.
	''' </summary>
	Public Delegate Sub DelegateUntranslatedObject(ByVal [object] As Object, ByVal T As Type)

	''' <summary>
	''' Raised from TranslateSupportedObject's Case Else, for any short type name that has no case,
	''' so a host can translate or log such objects itself.
	''' </summary>
	Public Event UntranslatedObject As DelegateUntranslatedObject

#End Region

#Region " formating options "

	''' <summary>
	''' Read by GetText(String, String): when True, a key missing from the dictionary is added with
	''' its default text.
	''' </summary>
	Private _AutoAddText As Boolean = True
	Private _AutoSave As Boolean = True
	''' <summary>
	''' Used by Read and the parameterless Save. The parameterless constructor leaves it empty, in
	''' which case File.Exists is False and Read loads only the defaults.
	''' </summary>
	Private _FilePath As String = String.Empty

	Public Property AutoAddText() As Boolean
		Get
			Return _AutoAddText
		End Get
		Set(ByVal value As Boolean)
			_AutoAddText = value
		End Set
	End Property

	''' <summary>
	''' Automatyczny zapis tłumaczeń do pliku
	''' </summary>
	Public Property AutoSave() As Boolean
		Get
			Return _AutoSave
		End Get
		Set(ByVal value As Boolean)
			_AutoSave = value
		End Set
	End Property

	''' <summary>
	''' Nazwa i ścieżka pliku język.txt
	''' </summary>
	Public Property FilePath() As String
		Get
			Return _FilePath
		End Get
		Set(ByVal value As String)
			_FilePath = value
		End Set
	End Property

#End Region

#Region " get text "

	''' <summary>
	''' postaci <slowo_kluczowe> = <tlumaczenie>
	''' np. 'Translation = Tłumaczenie'
	''' </summary>
	Public Sub New()

		' Every other member assumes the dictionary exists, so the three-argument constructor
		' chains here first.
		translationDict = New Dictionary(Of String, String)()

	End Sub

	''' <summary>
	''' Konstruktor 
	''' </summary>
	Public Sub New(ByVal filePath As String, ByVal autoSave As Boolean, ByVal autoAddText As Boolean)

		' The fields are set before Read because Read uses _FilePath.
		Me.new()

		_AutoAddText = autoAddText
		_FilePath = filePath
		_AutoSave = autoSave

		' Read clears the dictionary, loads the file if present, then the defaults; its True/False
		' result is dropped here, so a missing or unreadable file still yields a usable instance
		' holding the English defaults.
		Read()

	End Sub


	''' <summary>
	''' Zapisuje aktulna zawartosc slownika do pliku
	''' </summary>
	''' <returns>True-zapis OK; False-wystapil błąd</returns>
	Public Function Save() As Boolean
		' Writes to FilePath; with an empty FilePath the StreamWriter constructor throws, which
		' the overload below shows in a message box and turns into False.
		Return Save(_FilePath)
	End Function

	<DebuggerHidden()> _
	Public Function Save(ByVal asFilePath As String) As Boolean

		Dim sw As StreamWriter = Nothing

		Try
			' False overwrites any existing file instead of appending; Encoding.Unicode writes
			' UTF-16 with a byte order mark, the encoding Read opens the file with.
			sw = New StreamWriter(asFilePath, False, System.Text.Encoding.Unicode)

			' Lines come out in the dictionary's enumeration order. A key that is blank after
			' encoding and trimming is skipped, since Read drops any line whose left side is
			' empty.
			For Each kvp As KeyValuePair(Of String, String) In translationDict
				If Trim(Encode(kvp.Key)) = "" Then
				Else
					' Encode turns every "=" into "|=|", so no written key or value can contain
					' the "==" that Read splits on; for example key "a=b" with value "x" is
					' written as "a|=|b == x".
					sw.WriteLine(String.Format("{0} == {1}", Encode(kvp.Key), Encode(kvp.Value)))
				End If
			Next

			' Only reached when every line was written; after an exception the return value keeps
			' its default False.
			Save = True
		Catch ex As Exception
			' Failures are shown to the user rather than rethrown.
			MessageBox.Show(ex.ToString(), "Error Save")
		Finally
			' The writer is Nothing if its constructor threw; closing it flushes the buffered
			' lines to the file.
			If (sw IsNot Nothing) Then
				sw.Close()
			End If
		End Try

	End Function

	''' <summary>
	''' Funkcja odczytuje zawartosc pliku tekstowego i ladauje do slownika
	''' key = value 
	''' </summary>
	''' <returns> True-odczyt OK
	''' False-wystapil błąd</returns>
	Public Function Read() As Boolean

		Dim sr As StreamReader = Nothing

		' Clearing first means entries added by GetText since the last Save are dropped, and a
		' second Read does not mix old and new values.
		translationDict.Clear()

		If (File.Exists(_FilePath) = False) Then

			' No file: the dictionary ends up holding only the defaults and the call reports
			' False.
			PredefinedMessages_LoadDefault()
			Read = False

		Else

			Try
				' Reads as UTF-16 by default; the True flag lets a byte order mark for another
				' Unicode encoding take over.
				sr = New StreamReader(_FilePath, System.Text.Encoding.Unicode, True)

				Dim line As String
				Do While sr.Peek() >= 0
					' Each line is trimmed, so indentation and trailing spaces around the whole
					' line do not matter.
					line = sr.ReadLine.Trim()

					' RemoveEmptyEntries drops empty pieces, so "key ==" or "== text" leave a
					' single piece and the line is ignored, as is any line without "==". Only the
					' first two pieces are used: "a == b == c" loads as a -> b.
					Dim values As String() = line.Split(New String() {"=="}, StringSplitOptions.RemoveEmptyEntries)

					If (values.Length > 1) Then
						Dim kvp As KeyValuePair(Of String, String)

						' Each side is trimmed before decoding, so spaces around "==" are not part
						' of the text, while the "<TAB>", "<CR>" and "<LF>" tags written by Encode
						' come back as real characters.
						kvp = New KeyValuePair(Of String, String)(Decode(values(0).Trim()), Decode(values(1).Trim()))

						' A repeated key keeps the value from its first line; later lines for it
						' are ignored instead of making Add throw.
						If (translationDict.ContainsKey(kvp.Key) = False) Then
							translationDict.Add(kvp.Key, kvp.Value)
						End If
					End If
				Loop

				sr.Close()

				Read = True
			Catch ex As Exception
				' A read error is shown and the result stays False, but the entries read before
				' the error remain in the dictionary.
				MessageBox.Show(ex.ToString(), "Error FileRead")
			Finally
				' Runs after the file on success and on failure. Defaults only fill keys the file
				' did not supply, because GetText leaves an existing key untouched.
				PredefinedMessages_LoadDefault()

				If (sr IsNot Nothing) Then
					sr.Close()
				End If
			End Try


		End If

	End Function

	''' <summary>
	''' koduje wartosci zapisywane do plików 
	''' zamieniając eventualne znaki przestankowe, tabulacje itp
	''' </summary>
	<DebuggerHidden()> _
	Private Function Encode(ByVal value As String) As String
		' Null or empty input is returned as is. Line breaks and tabs become tags so each entry
		' stays on one line, as Read needs: "A" CR LF "B" is written as "A<CR><LF>B".
		If (String.IsNullOrEmpty(value)) Then Return (value)
		Return (value.Replace(CChar(vbCr), "<CR>").Replace(CChar(vbLf), "<LF>").Replace(CChar(vbTab), "<TAB>").Replace("=", "|=|"))
	End Function

	''' <summary>
	''' przywraca tekstowe informacje o  znakach przestaaknowych itp
	''' na oryginalna ich postac
	''' </summary>
	<DebuggerHidden()> _
	Private Function Decode(ByVal value As String) As String
		If (String.IsNullOrEmpty(value)) Then Return (value)
		' Reverses Encode tag by tag, for example "x|=|y<TAB>z" becomes "x=y", a tab, then "z".
		Return (value.Replace("<CR>", vbCr).Replace("<LF>", vbLf).Replace("<TAB>", vbTab).Replace("|=|", "="))
	End Function

	''' <remarks>GetText(stringID, defaultText, args())
	''' Nie można pomijać pola szablonu
	''' </remarks>
	Public Function GetText(ByVal originallyText As String) As String
		' Null or empty text is returned before any lookup or add. Otherwise the text is its own
		' default, so with AutoAddText an unknown "Save" is stored as "Save" -> "Save" and a later
		' Save writes it out for translators to edit.
		If (String.IsNullOrEmpty(originallyText)) Then Return (originallyText)

		' Two String arguments select GetText(String, String), so this path never applies
		' String.Format and braces in the text stay as they are.
		Return (GetText(originallyText, originallyText))
	End Function

	''' <remarks>GetText(stringID, defaultText, args())
	''' Nie można pomijać pola szablonu
	''' </remarks>
	Public Function GetText(ByVal originallyText As String, ByVal arg0 As Object) As String
		' Goes to the formatting overload with the text as both key and default, e.g. "Volume
		' [{0}]" with "ml" gives "Volume [ml]" when the key has no translation.
		Return (GetText(originallyText, originallyText, arg0))
	End Function

	Public Function GetText(ByVal originallyText As String, ByVal ParamArray args As Object()) As String
		' The ParamArray array is passed on whole, so each element becomes one format argument.
		Return (GetText(originallyText, originallyText, args))
	End Function

	Public Function GetText(ByVal originallyText As String, ByVal defaultText As String) As String
		' Null or empty keys are neither looked up nor added.
		If (String.IsNullOrEmpty(originallyText)) Then Return (originallyText)

		Dim text As String = originallyText
		' Lookup and add both use the trimmed key, so " Save " and "Save" share one entry; the
		' returned default text is not trimmed.
		If (translationDict.TryGetValue(originallyText.Trim(), text) = False) Then
			' TryGetValue sets text to Nothing on a miss, so the key is put back as the fallback
			' result.
			text = originallyText

			' An empty default leaves the key itself as the result and adds nothing, whatever
			' AutoAddText is.
			If Not (String.IsNullOrEmpty(defaultText)) Then
				text = defaultText
				If (_AutoAddText = True) Then
					' Add cannot meet a duplicate here, because the lookup of the same trimmed key
					' has just failed.
					translationDict.Add(originallyText.Trim(), defaultText)
				End If

			End If
		End If

		Return (text)
	End Function

	<DebuggerHidden()> _
	Public Function GetText(ByVal originallyText As String, ByVal defaultText As String, ByVal ParamArray args As Object()) As String
		' The lookup and auto-add happen first; formatting works on the translated text, so a
		' translation must keep the same placeholders as the default.
		Dim text As String = GetText(originallyText, defaultText)

		' Formatting runs whenever the text is non-empty, even with no args: "Record {0} of {1}"
		' with (3, 10) gives "Record 3 of 10", and "a {{b}}" with no args gives "a {b}".
		If (Not (String.IsNullOrEmpty(text)) OrElse args.Length > 0) Then
			Try
				' A template that does not fit its arguments, e.g. "Record {0} of {1}" with one
				' argument, throws a FormatException; it is swallowed and the unformatted text is
				' returned below.
				Return (String.Format(text, args))
			Catch ex As Exception
			End Try
		End If

		Return (text)
	End Function

	'Gdy nie mamy pliku tlumaczen !!
	'zeby nie było napisów związanych z ID
	Protected Sub PredefinedMessages_LoadDefault()
		' The defaults are added through GetText, whatever AutoAddText says.
		Dim autoAdd As Boolean = _AutoAddText
		' The caller's setting, saved just above, is put back at the end, so the routine leaves
		' AutoAddText as it found it.
		_AutoAddText = True
		' Each call adds its default only when the key is missing, so entries read from the file
		' win. Each msg member has a call in this routine.
		GetText(msg.Monthly.ToString, "Monthly")
		GetText(msg.Weekly.ToString, "Weekly")
		GetText(msg.Daily.ToString, "Daily")
		GetText(msg.AllInOne.ToString, "AllInOne")

		GetText(msg.PipetteType_Variable_12_channels.ToString, "Variable: 12 channels")
		GetText(msg.PipetteType_Variable_8_channels.ToString, "Variable: 8 channels")
		GetText(msg.PipetteType_Variable_1_channel.ToString, "Variable: 1 channel")
		GetText(msg.PipetteType_Fixed.ToString, "Fixed")

		GetText(msg.Report_Discard.ToString, "DISCARD")
		GetText(msg.Report_Accepted.ToString, "ACCEPTED")


		GetText(msg.MSG_Incorrect_count_of_volumes.ToString, "Incorrect count of volumes !")
		GetText(msg.Title_Pipette_definition_error.ToString, "Error of pipette definition")

		GetText(msg.Title_Pipette_definition.ToString, "Pipette definition")
		GetText(msg.Txt_select_value.ToString, "[select]")
		GetText(msg.Txt_Password.ToString, "Password")
		GetText(msg.Title_Access_permition.ToString, "Access permition")
		GetText(msg.Txt_reset_calibration_parameters.ToString, "reset calibration parameters")
		GetText(msg.Title_Default_settings.ToString, "Default settings")

		GetText(msg.Title_Selection_error.ToString, "Selection is invalid")
		GetText(msg.MSG_Select_parameter_to_update.ToString, "Select parameter to update.")
		GetText(msg.MSG_Last_record_complete.ToString, "Last record is complete.")
		GetText(msg.Title_Record_selecting.ToString, "Record selecting")

		GetText(msg.MSG_Result_counting_Please_wait.ToString, "Results counting. Please wait.")
		GetText(msg.MSG_Incorrect_pipettes_measurement_range.ToString, "Incorrect measurement ranges of pipette")
		' Templates with placeholders are stored unformatted, since these calls pass no arguments;
		' the args overloads fill them in when the text is fetched.
		GetText(msg.Title_Calibration_0.ToString, "Calibration: {0}")


		GetText(msg.Column_Volume_count_0.ToString, "Volume count [{0}]")
		GetText(msg.Column_Weight_measured_0.ToString, "Weight measured [{0}]")
		GetText(msg.Column_Volume_0.ToString, "Volume [{0}]")
		GetText(msg.Column_Weight_0.ToString, "Weight [{0}]")
		GetText(msg.Column_Volume_research_0.ToString, "Volume research [{0}]")

		GetText(msg.MSG_Write_serialNo_of_pipette.ToString, "Write serial No of pipette.")
		GetText(msg.MSG_Select_operators.ToString, "Select operators")
		GetText(msg.MSG_Insert_temperature_pressure.ToString, "Insert temperature, pressure")
		GetText(msg.MSG_Select_pipette.ToString, "Before select pipette !")
		GetText(msg.Txt_Calibration_date.ToString, "Calibration date: ")

		GetText(msg.MSG_Calibration_saved.ToString, "Calibration saved corretly.")
		GetText(msg.MSG_Incomplete_data_Please_fill_up.ToString, "Incomplete data. Please fill up.")
		GetText(msg.Title_Save_results.ToString, "Save results of calibration")

		' With arguments ("X", 2, 0, 5) this default formats as "Rendatro X  - version 2.0.5".
		GetText(msg.AppTitle_Rendatro_0_version_1_2_3.ToString, "Rendatro {0}  - version {1}.{2}.{3}")
		GetText(msg.Txt_Deleting.ToString, "Deleting")
		GetText(msg.Title_err_connecting_RS232.ToString, "RS-232 connection failed")
		GetText(msg.Title_error.ToString, "Error")
		GetText(msg.Title_closing_program.ToString, "Closing application")
		GetText(msg.Title_Db_optimization.ToString, "Database optimization")
		GetText(msg.Title_Db_backup_and_new.ToString, "New database with backup")
		GetText(msg.Title_Db_error.ToString, "Error on database")
		GetText(msg.Title_Db_restoring.ToString, "Restoring database")

		' {0} nazwa portu
		GetText(msg.MSG_ThermoHigroBar_NotConnected_on_port_0_Probably_IsBusy.ToString, "ThermoHigroBarometer device is not connected on RS232: {0}" & vbCrLf & "Probably is busy. Check configuration.")
		GetText(msg.MSG_Compacting_database_0_Result_is_1.ToString, "Compacting database: {0}" & vbCrLf & "Result = {1}")
		GetText(msg.MSG_Restoring_database_0_Result_is_OK.ToString, "Restoring database: {0}" & vbCrLf & "Result is OK.")
		GetText(msg.MSG_Backup_db_0_Result_is_1_New_dn_is_ready.ToString, "Backup database: {0}" & vbCrLf & "Result = {1}. New database is ready.")

		GetText(msg.Question_Are_you_sure_you_wish_to_0.ToString, "Are you sure you wish to {0} ?")
		GetText(msg.MSG_This_operation_override_DB.ToString, "This operation override current database." & vbCrLf)
		GetText(msg.Txt_Close_program.ToString, "close the program")
		GetText(msg.Txt_Continue.ToString, "Continue")
		GetText(msg.Info_Database_files_with_weights.ToString, "Database files with weights")
		GetText(msg.Title_Db_select_source.ToString, "Select source database")

		GetText(msg.MSG_Archives_reading.ToString, "Archives reading")
		GetText(msg.MSG_Stay_loading_data.ToString, "Stay loading data")

		GetText(msg.MessageBoxAbortButtonText.ToString, "Abort")
		GetText(msg.MessageBoxCancelButtonText.ToString, "Cancel")
		GetText(msg.MessageBoxIgnoreButtonText.ToString, "Ignore")
		GetText(msg.MessageBoxNoButtonText.ToString, "No")
		GetText(msg.MessageBoxOkButtonText.ToString, "Ok")
		GetText(msg.MessageBoxRetryButtonText.ToString, "Retry")
		GetText(msg.MessageBoxYesButtonText.ToString, "Yes")


		GetText(msg.ValueIsNull.ToString, "[EditValue is null]")
		GetText(msg.NavigatorTextStringFormat.ToString, "Record {0} of {1}")


		GetText(msg.MSG_Report_loading.ToString, "Report loading")

		GetText(msg.Filtr_All.ToString, "Show all")
		GetText(msg.Filtr_In_this_month.ToString, "In this month")
		GetText(msg.Filtr_In_this_week.ToString, "In this week")


		GetText(msg.Please_Wait.ToString, "Please wait ...")
		GetText(msg.MSG_Please_restart_program_to_take_effect.ToString, "You must restart program for the updates to take effect.")

		GetText(msg.Txt_finish_calibration.ToString, "finish calibration")
		GetText(msg.Title_Closing_callibration.ToString, "Closing calibration process")
		_AutoAddText = autoAdd

	End Sub


	Public Function GetText(ByVal msg As Translation.msg) As String
		' The member name is the key: msg.Title_error looks up "Title_error", which the defaults
		' map to "Error" unless the file overrides it.
		Return (GetText(msg.ToString()))
	End Function

	Public Function GetText(ByVal msg As Translation.msg, ByVal ParamArray args As Object()) As String
		' With args this reaches the formatting overload, e.g. msg.NavigatorTextStringFormat with
		' (3, 10) gives "Record 3 of 10" under the default text.
		Return (GetText(msg.ToString(), args))
	End Function

#End Region

#Region " translate "


	Public Sub Translate(ByVal form As Form)
		' The current caption is the key; after this call it holds the translated text, so a
		' second pass would look up the translated caption.
		form.Text = GetText(form.Text)

		Translate(form.Controls)
	End Sub

	Public Sub Translate(ByVal controls As Control.ControlCollection)
		' Leaf controls are walked too, and a Nothing collection simply ends that branch.
		If (controls Is Nothing) Then Exit Sub

		' Depth-first: each control is dispatched before its children, so controls nested in
		' panels or groups are reached at any depth.
		For Each ctrl As Control In controls
			TranslateSupportedObject(ctrl)

			Translate(ctrl.Controls)
		Next

	End Sub

	Public Sub Translate(ByVal control As Control)
		TranslateSupportedObject(control)
	End Sub

	Public Sub Translate(ByVal [object] As Object)
		TranslateSupportedObject([object])
	End Sub

	''' <summary>
	''' tlumaczy tooltipy 
	''' </summary>
	Public Sub Translate(ByVal components As ComponentModel.ComponentCollection)
		' Routed through the ICollection walk, so each component, such as a ToolTip, reaches
		' TranslateSupportedObject by its type name.
		Translate(CType(components, System.Collections.ICollection))
	End Sub

	''' <summary>
	''' samo sprawdza parametr, dzieki temu nie trzeba wywolac jednego z przeciazen
	''' </summary>
	<DebuggerHidden()> _
	Public Function Translate(ByRef stringProperty As String) As String

		' Because the parameter is ByRef, a property passed here, such as Button.Text, receives
		' the translated value through VB's copy-in/copy-out after the call; that is how the
		' Translate(TObject(Of T).Property) lines below change the object.
		If String.IsNullOrEmpty(stringProperty) Then
			Return stringProperty
		End If

		stringProperty = GetText(stringProperty)
		Return stringProperty

	End Function

	Public Function Translate(ByRef stringProperty As String, ByVal [default] As String) As String

		' An empty text is not looked up: the default is only returned, so a property passed in
		' stays empty.
		If String.IsNullOrEmpty(stringProperty) Then
			Return [default]
		End If

		' A non-empty text is the key and [default] the fallback, e.g. an ErrorText "ErrRange"
		' missing from the dictionary becomes the default text and, with AutoAddText, is stored
		' under "ErrRange".
		stringProperty = GetText(stringProperty, [default])
		Return stringProperty

	End Function

	''' <summary>
	''' zamiast bawic sie z indeksami 
	''' poniższa funkcja tlumaczy wszystko w datasource,
	''' mozna to stosowac dla np: ComboBox, ListBox i pokrewne 
	''' </summary>
	Public Sub Translate(ByRef collection As ICollection)

		' Nothing to walk; no event is raised.
		If (collection Is Nothing) Then Exit Sub

		' The items are walked from a copy, so that a translated plain string can be put back in
		' the collection; the loop variable alone would lose it.
		Dim index As Integer = -1
		For Each item In collection.Cast(Of Object)().ToArray()
			index += 1
			TranslateSupportedObject(item)
			' Write-back by index relies on enumeration order matching IList positions; a string
			' in a collection that is not an IList keeps its old text. Other items are changed
			' through their own properties, not replaced.
			If TypeOf item Is String AndAlso TypeOf collection Is IList Then CType(collection, IList)(index) = item
		Next

	End Sub

	''' <remarks>bool.SetValidationRule</remarks>
	Public Function Translate(ByVal dxValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider, _
	  ByVal control As Windows.Forms.Control) As Boolean

		Try
			' The rule is fetched, its ErrorText rewritten through the ByRef property write-back,
			' and the rule set again on the control.
			Dim rule As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = dxValidationProvider.GetValidationRule(control)
			Translate(rule.ErrorText)
			dxValidationProvider.SetValidationRule(control, rule)

			Return True
		Catch ex As Exception

			' Any exception while fetching, translating or setting the rule yields False instead
			' of propagating.
			Return False
		End Try
	End Function


	Public Function Translate(ByVal dxValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider, _
	  ByVal control As Windows.Forms.Control, ByVal defaultErrorText As String) As Boolean

		Try
			Dim rule As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = dxValidationProvider.GetValidationRule(control)
			' As above, but an empty ErrorText stays empty and an unknown one falls back to
			' defaultErrorText.
			Translate(rule.ErrorText, defaultErrorText)
			dxValidationProvider.SetValidationRule(control, rule)

			Return True
		Catch ex As Exception

			Return False
		End Try
	End Function

	Public Sub Translate(ByVal report As DevExpress.XtraReports.UI.XtraReport)
		' Only the report's Bands are walked; the band and XR cases in TranslateSupportedObject
		' handle what they contain.
		Translate(report.Bands)
	End Sub

	Public Sub Translate(ByVal report As DevExpress.XtraReports.UI.XRControl)
	End Sub


#Region " translate Object "

	''' <summary>
	''' Holds the object being dispatched so TObject(Of T) can cast it. TranslateSupportedObject
	''' sets it on entry and clears it on exit, so after any nested dispatch it is Nothing and must
	''' be set again before the next TObject call.
	''' </summary>
	Protected anyObject As Object

	''' <summary>
	''' ByRef lets the String case hand the translated text back to the caller, as
	''' Translate(ICollection) needs; other types are changed through their properties.
	''' </summary>
	Protected Friend Sub TranslateSupportedObject(ByRef anyObject As Object)
		' Returning before the holder is touched means a Nothing value, such as an unset SuperTip,
		' leaves the caller's holder intact.
		If anyObject Is Nothing Then
			' Nothing to translate...
			Return
		Else
			' Initialize the anyObject holder, so that TObject(of T)
			' knows what reference to get.
			Me.anyObject = anyObject
		End If

		Dim objType As Type = anyObject.GetType()
		Dim objTypeName As String = objType.Name
		' Cases match the runtime type's short name without namespace, ignoring case because of
		' Option Compare Text; a subclass with its own name, such as a class derived from Button,
		' falls to Case Else.
		Select Case objTypeName
			' A string is replaced by its lookup through the ByRef parameter.
			Case "String" : anyObject = GetText(anyObject.ToString())
			Case "Button" : Translate(TObject(Of Button).Text)
			Case "ToolTip" : Translate(TObject(Of ToolTip).ToolTipTitle)
			Case "DataGridView"
				' The column collection is read once before the loop, so each column's nested
				' dispatch clearing the holder does not stop the walk.
				For Each oColumn As DataGridViewColumn In TObject(Of DataGridView).Columns
					Translate(oColumn.HeaderText)
					TranslateSupportedObject(oColumn)
				Next
			Case "DataGridViewTextBoxColumn" : Translate(TObject(Of DataGridViewTextBoxColumn).ToolTipText)
			Case "DataGridViewButtonColumn"
				Translate(TObject(Of DataGridViewButtonColumn).ToolTipText)
				Translate(TObject(Of DataGridViewButtonColumn).Text)
			Case "DataGridViewComboBoxColumn" : Translate(TObject(Of DataGridViewComboBoxColumn).ToolTipText)
			Case "Label" : Translate(TObject(Of Label).Text)
			' Items go through the ICollection walk, so each tool strip item is dispatched by its
			' own type name below.
			Case "ToolStrip" : Translate(TObject(Of ToolStrip).Items)
			Case "StatusStrip" : Translate(TObject(Of StatusStrip).Items)
			Case "ToolStripStatusLabel"
				Translate(TObject(Of ToolStripStatusLabel).Text)
				Translate(TObject(Of ToolStripStatusLabel).ToolTipText)
			Case "ToolStripProgressBar" : Translate(TObject(Of ToolStripProgressBar).ToolTipText)
			Case "ToolStripDropDownButton"
				Translate(TObject(Of ToolStripDropDownButton).ToolTipText)
				Translate(TObject(Of ToolStripDropDownButton).Text)
				Translate(TObject(Of ToolStripDropDownButton).DropDownItems)
			Case "ToolStripSplitButton"
				' ToolTipText is read before Text is set and written back afterwards, so whatever
				' the Text setter does to the tooltip is undone before the tooltip itself is
				' translated.
				Dim savedToolTip As String = TObject(Of ToolStripSplitButton).ToolTipText
				Translate(TObject(Of ToolStripSplitButton).Text)
				TObject(Of ToolStripSplitButton).ToolTipText = savedToolTip
				Translate(TObject(Of ToolStripSplitButton).ToolTipText)
				Translate(TObject(Of ToolStripSplitButton).DropDownItems)
			Case "ToolStripComboBox"
				Translate(TObject(Of ToolStripComboBox).Text)
				Translate(TObject(Of ToolStripComboBox).ToolTipText)
			Case "ToolStripTextBox" : Translate(TObject(Of ToolStripTextBox).ToolTipText)
			Case "ToolStripMenuItem"
				Translate(TObject(Of ToolStripMenuItem).Text)
				Translate(TObject(Of ToolStripMenuItem).ToolTipText)
				Translate(TObject(Of ToolStripMenuItem).DropDownItems)
			Case "ToolStripButton"
				Translate(TObject(Of ToolStripButton).Text)
				Translate(TObject(Of ToolStripButton).ToolTipText)
			Case "ToolStripLabel"
				Translate(TObject(Of ToolStripLabel).Text)
				Translate(TObject(Of ToolStripLabel).ToolTipText)
			Case "MdiClient" : Translate(TObject(Of MdiClient).Text)
			Case "DockPanel"
				Translate(TObject(Of DevExpress.XtraBars.Docking.DockPanel).TabText)
				Translate(TObject(Of DevExpress.XtraBars.Docking.DockPanel).Text)
			Case "CheckButton"
				Translate(TObject(Of DevExpress.XtraEditors.CheckButton).Text)
				Translate(TObject(Of DevExpress.XtraEditors.CheckButton).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.CheckButton).ToolTipTitle)
				' SuperTip is dispatched last because the nested call clears the holder; any
				' TObject call after it would read Nothing.
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.CheckButton).SuperTip)
			Case "SimpleButton"
				Translate(TObject(Of DevExpress.XtraEditors.SimpleButton).Text)
				Translate(TObject(Of DevExpress.XtraEditors.SimpleButton).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.SimpleButton).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.SimpleButton).SuperTip)
			Case "LabelControl"
				Translate(TObject(Of DevExpress.XtraEditors.LabelControl).Text)
				Translate(TObject(Of DevExpress.XtraEditors.LabelControl).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.LabelControl).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.LabelControl).SuperTip)

			Case "PanelControl"
				Translate(TObject(Of DevExpress.XtraEditors.PanelControl).Text)

			Case "GaugeControl" : Translate(TObject(Of DevExpress.XtraGauges.Win.GaugeControl).Gauges)
			Case "DigitalGauge" : Translate(TObject(Of DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge).Labels)

			Case "GroupControl"
				Translate(TObject(Of DevExpress.XtraEditors.GroupControl).Text)

			Case "BarDockControl"
				Translate(TObject(Of DevExpress.XtraBars.BarDockControl).Text)
			Case "DockedBarControl"
				Translate(TObject(Of DevExpress.XtraBars.Controls.DockedBarControl).Text)


			Case "NavBarControl"
				Translate(TObject(Of DevExpress.XtraNavBar.NavBarControl).Text)
				Translate(TObject(Of DevExpress.XtraNavBar.NavBarControl).Items)
				' Items' nested walk cleared the holder; it is set again before Groups is read.
				Me.anyObject = anyObject
				Translate(TObject(Of DevExpress.XtraNavBar.NavBarControl).Groups)
			Case "NavBarItem"
				Translate(TObject(Of DevExpress.XtraNavBar.NavBarItem).Caption)
			Case "NavBarGroup"
				Translate(TObject(Of DevExpress.XtraNavBar.NavBarGroup).Caption)

			Case "BarManager"
				Translate(TObject(Of DevExpress.XtraBars.BarManager).Items)
			Case "BarSubItem"
				Translate(TObject(Of DevExpress.XtraBars.BarSubItem).Caption)
				Translate(TObject(Of DevExpress.XtraBars.BarSubItem).MenuCaption)
				TranslateSupportedObject(TObject(Of DevExpress.XtraBars.BarSubItem).SuperTip)
			Case "BarButtonItem"
				Translate(TObject(Of DevExpress.XtraBars.BarButtonItem).Caption)
				TranslateSupportedObject(TObject(Of DevExpress.XtraBars.BarButtonItem).SuperTip)
			Case "BarStaticItem"
				Translate(TObject(Of DevExpress.XtraBars.BarStaticItem).Caption)
				TranslateSupportedObject(TObject(Of DevExpress.XtraBars.BarStaticItem).SuperTip)
			Case "BarCheckItem"
				Translate(TObject(Of DevExpress.XtraBars.BarCheckItem).Caption)
				TranslateSupportedObject(TObject(Of DevExpress.XtraBars.BarCheckItem).SuperTip)

			Case "SuperToolTip" : Translate(TObject(Of DevExpress.Utils.SuperToolTip).Items)
			Case "ToolTipTitleItem" : Translate(TObject(Of DevExpress.Utils.ToolTipTitleItem).Text)
			Case "ToolTipItem" : Translate(TObject(Of DevExpress.Utils.ToolTipItem).Text)


			Case "GridControl"
				Translate(TObject(Of DevExpress.XtraGrid.GridControl).Views)

			Case "GridView"
				Translate(TObject(Of DevExpress.XtraGrid.Views.Grid.GridView).GroupPanelText)
				Translate(TObject(Of DevExpress.XtraGrid.Views.Grid.GridView).Columns)

			Case "GridControlNavigator"
				Translate(TObject(Of DevExpress.XtraGrid.GridControlNavigator).ToolTip)
				Translate(TObject(Of DevExpress.XtraGrid.GridControlNavigator).ToolTipTitle)
			Case "ComboBoxEdit"
				Translate(TObject(Of DevExpress.XtraEditors.ComboBoxEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.ComboBoxEdit).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.ComboBoxEdit).SuperTip)
			Case "GridColumn"
				Translate(TObject(Of DevExpress.XtraGrid.Columns.GridColumn).Caption)
				Translate(TObject(Of DevExpress.XtraGrid.Columns.GridColumn).ToolTip)

			Case "PictureEdit"
				Translate(TObject(Of DevExpress.XtraEditors.PictureEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.PictureEdit).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.PictureEdit).SuperTip)



			Case "XtraTabPage"
				Translate(TObject(Of DevExpress.XtraTab.XtraTabPage).Text)
				Translate(TObject(Of DevExpress.XtraTab.XtraTabPage).Tooltip)

			' Items is reached by late binding on the object itself rather than through TObject.
			Case "LayoutControl" : Translate(CType(anyObject.Items, ICollection))
			Case "DataLayoutControl" : Translate(CType(anyObject.Items, ICollection))

			Case "LayoutControlGroup"
				Translate(TObject(Of DevExpress.XtraLayout.LayoutControlGroup).Text)

			Case "LayoutControlItem"
				Translate(TObject(Of DevExpress.XtraLayout.LayoutControlItem).Text)

			Case "TextEdit"
				Translate(TObject(Of DevExpress.XtraEditors.TextEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.TextEdit).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.TextEdit).SuperTip)

			Case "LookUpEdit"
				Translate(TObject(Of DevExpress.XtraEditors.LookUpEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.LookUpEdit).ToolTipTitle)
				Translate(TObject(Of DevExpress.XtraEditors.LookUpEdit).Properties.NullText)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.LookUpEdit).SuperTip)

				' The SuperTip dispatch cleared the holder; set again for Buttons, and again below
				' for Columns.
				Me.anyObject = anyObject
				Translate(TObject(Of DevExpress.XtraEditors.LookUpEdit).Properties.Buttons)
				Me.anyObject = anyObject
				Translate(TObject(Of DevExpress.XtraEditors.LookUpEdit).Properties.Columns)

			Case "EditorButton"
				Translate(TObject(Of DevExpress.XtraEditors.Controls.EditorButton).Caption)
				Translate(TObject(Of DevExpress.XtraEditors.Controls.EditorButton).ToolTip)

			Case "LookUpColumnInfo"
				Translate(TObject(Of DevExpress.XtraEditors.Controls.LookUpColumnInfo).Caption)

			Case "VGridControl"
				Translate(TObject(Of DevExpress.XtraVerticalGrid.VGridControl).Rows)

			Case "SpinEdit"
				Translate(TObject(Of DevExpress.XtraEditors.SpinEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.SpinEdit).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.SpinEdit).SuperTip)

			Case "DateEdit"
				Translate(TObject(Of DevExpress.XtraEditors.DateEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.DateEdit).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.DateEdit).SuperTip)

			Case "ButtonEdit"
				Translate(TObject(Of DevExpress.XtraEditors.ButtonEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.ButtonEdit).ToolTipTitle)
				Translate(TObject(Of DevExpress.XtraEditors.ButtonEdit).Properties.NullText)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.ButtonEdit).SuperTip)

			Case "ListBoxControl"
				Translate(TObject(Of DevExpress.XtraEditors.ListBoxControl).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.ListBoxControl).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.ListBoxControl).SuperTip)

			Case "DataNavigator"
				Translate(TObject(Of DevExpress.XtraEditors.DataNavigator).TextStringFormat)
				Translate(TObject(Of DevExpress.XtraEditors.DataNavigator).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.DataNavigator).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.DataNavigator).SuperTip)

			Case "CheckEdit"
				Translate(TObject(Of DevExpress.XtraEditors.CheckEdit).Text)
				Translate(TObject(Of DevExpress.XtraEditors.CheckEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.CheckEdit).ToolTipTitle)
				Translate(TObject(Of DevExpress.XtraEditors.CheckEdit).Properties.NullText)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.CheckEdit).SuperTip)

			Case "MemoEdit"
				Translate(TObject(Of DevExpress.XtraEditors.MemoEdit).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.MemoEdit).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.MemoEdit).SuperTip)


			Case "DXValidationProvider"
				' Translate il DXValidationProvider
				' possiamo solo tradurre giá settando nuovamente il valore della proprietá validationRule leggendolo una alla volta

			Case "CategoryRow"
				' Properties is dispatched as a single object, clearing the holder, so it is set
				' again before ChildRows is read.
				Translate(TObject(Of DevExpress.XtraVerticalGrid.Rows.CategoryRow).Properties)
				Me.anyObject = anyObject
				Translate(TObject(Of DevExpress.XtraVerticalGrid.Rows.CategoryRow).ChildRows)
			Case "EditorRow"
				Translate(TObject(Of DevExpress.XtraVerticalGrid.Rows.EditorRow).Properties)
				Me.anyObject = anyObject
				Translate(TObject(Of DevExpress.XtraVerticalGrid.Rows.EditorRow).ChildRows)
			Case "RowProperties"
				Translate(TObject(Of DevExpress.XtraVerticalGrid.Rows.RowProperties).Caption)
			Case "CategoryRowProperties"
				Translate(TObject(Of DevExpress.XtraVerticalGrid.Rows.CategoryRowProperties).Caption)


				' TreeList
			Case "TreeList"
				Translate(TObject(Of DevExpress.XtraTreeList.TreeList).Columns)
			Case "TreeListColumn"
				Translate(TObject(Of DevExpress.XtraTreeList.Columns.TreeListColumn).Caption)

				' report
			Case "DetailBand" : Translate(TObject(Of DevExpress.XtraReports.UI.DetailBand).Controls)
			Case "XRLabel"
				Translate(TObject(Of DevExpress.XtraReports.UI.XRLabel).Text)
				' The binding collection is walked so its entries reach the XRBinding case, which
				' translates FormatString.
				Translate(TObject(Of DevExpress.XtraReports.UI.XRLabel).DataBindings)
			Case "XRTable" : Translate(TObject(Of DevExpress.XtraReports.UI.XRTable).Controls)
			Case "XRTableRow" : Translate(TObject(Of DevExpress.XtraReports.UI.XRTableRow).Controls)
			Case "XRTableCell"
				Translate(TObject(Of DevExpress.XtraReports.UI.XRTableCell).Text)
				Translate(TObject(Of DevExpress.XtraReports.UI.XRTableCell).DataBindings)
			Case "PageFooterBand" : Translate(TObject(Of DevExpress.XtraReports.UI.PageFooterBand).Controls)
			Case "PageHeaderBand" : Translate(TObject(Of DevExpress.XtraReports.UI.PageHeaderBand).Controls)
			Case "XRPageInfo"
				' The page-info Format string is itself the lookup key.
				Translate(TObject(Of DevExpress.XtraReports.UI.XRPageInfo).Format)

			Case "ReportHeaderBand" : Translate(TObject(Of DevExpress.XtraReports.UI.ReportHeaderBand).Controls)
			Case "ReportFooterBand" : Translate(TObject(Of DevExpress.XtraReports.UI.ReportFooterBand).Controls)

			Case "DetailReportBand" : Translate(TObject(Of DevExpress.XtraReports.UI.DetailReportBand).Controls)
			Case "XRBinding"
				Translate(TObject(Of DevExpress.XtraReports.UI.XRBinding).FormatString)
			' Cases with no body mark type names that have nothing to translate; listing them
			' keeps them out of Case Else, so they raise no UntranslatedObject.
			Case "RepositoryItemImageComboBox"
			Case "ImageComboBoxItem"
			Case "RepositoryItemCheckEdit"

			Case "DropDownButton"
				Translate(TObject(Of DevExpress.XtraEditors.DropDownButton).Text)
				Translate(TObject(Of DevExpress.XtraEditors.DropDownButton).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.DropDownButton).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.DropDownButton).SuperTip)

			Case "TrackBarControl"
				Translate(TObject(Of DevExpress.XtraEditors.TrackBarControl).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.TrackBarControl).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.TrackBarControl).SuperTip)

			Case "PopupMenu"
			Case "SimpleLabelItem" : Translate(TObject(Of DevExpress.XtraLayout.SimpleLabelItem).Text)
			Case "Chart"
				Translate(TObject(Of System.Windows.Forms.DataVisualization.Charting.Chart).Series)
				' Each collection walk clears the holder, so it is set again before ChartAreas and
				' again before Titles.
				Me.anyObject = anyObject
				Translate(TObject(Of System.Windows.Forms.DataVisualization.Charting.Chart).ChartAreas)
				Me.anyObject = anyObject
				Translate(TObject(Of System.Windows.Forms.DataVisualization.Charting.Chart).Titles)

			Case "Series"
			Case "ChartArea" : Translate(TObject(Of System.Windows.Forms.DataVisualization.Charting.ChartArea).Axes)
			Case "Axis" : Translate(TObject(Of System.Windows.Forms.DataVisualization.Charting.Axis).Title)
			Case "Title" : Translate(TObject(Of System.Windows.Forms.DataVisualization.Charting.Title).Text)

			Case "ProgressBarControl"
				Translate(TObject(Of DevExpress.XtraEditors.ProgressBarControl).ToolTip)
				Translate(TObject(Of DevExpress.XtraEditors.ProgressBarControl).ToolTipTitle)
				TranslateSupportedObject(TObject(Of DevExpress.XtraEditors.ProgressBarControl).SuperTip)

			' More names that are recognised but left unchanged, so they stay silent instead of
			' raising the event.
			Case "HScrollBar", "VScrollBar"
			Case "ListBox"
			Case "ToolStripTextBoxControl"
			Case "ToolStripSeparator"
			Case "ProgressBar"
			Case "ToolStripComboBoxControl"
			Case "ControlContainer"
			Case "NavBarGroupControlContainerWrapper", "NavBarGroupControlContainer"
			Case "DefaultLookAndFeel"
			Case "DockManager"
			Case "Timer"
			Case "XtraTabbedMdiManager"
			Case "DefaultToolTipController"
			Case "RepositoryItemRadioGroup"

			Case "HCrkScrollBar", "VCrkScrollBar"
			Case "TextBoxMaskBox"
			Case "VTLScrollBar", "HTLScrollBar"
			Case "FakeFocusContainer"
			Case "VGridVertScrollBar", "VGridHorzScrollBar"
			Case "DataLayoutControl"
			Case "Control"
			Case "BindingSource"
			Case "ImageCollection"
			Case "VGridRows"
			Case "SplitterItem"
			Case "EmptySpaceItem"
			Case "ToolTipSeparatorItem"
			Case "XtraTabControl"
			Case "XtraScrollableControl"
			Case "XRLine", "XRPictureBox", "PictureBox"

			Case Else
				' Unknown names are printed to the debug output and reported through
				' UntranslatedObject; the object itself is not changed.
				Debug.Print(objType.Name)

				RaiseEvent UntranslatedObject(anyObject, anyObject.GetType())
		End Select

		' Cleared on every path past the Nothing check, including after nested cases, which is why
		' cases that continue after a nested dispatch set the holder again.
		Me.anyObject = Nothing
	End Sub

	<DebuggerHidden()> _
	Protected Function TObject(Of T)() As T
		' With the holder cleared this yields Nothing for a reference type, so the property access
		' that follows throws; a holder of another type makes CType throw InvalidCastException.
		Return (CType(anyObject, T))
	End Function

#End Region

#End Region

End Class
