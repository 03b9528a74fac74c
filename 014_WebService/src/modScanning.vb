' Reads one token from InputText at CurrentEntryIndex, moves the index past it and reports it
' through the module fields OutputString and OutputValue, so each call continues where the last
' one stopped. A caller sets InputText and resets CurrentEntryIndex to 1 before the first call.
' OutputString becomes "EOS" at the end, the operator character itself, "Number" with the value in
' OutputValue, or a lowercased word; any other character leaves it empty and the index unmoved.
Option Strict Off
Option Explicit On
Module modScanning
	Sub ExtractToken()
		' This procedure shows how the program is capable of taking a logical expression
		' represented as a string and extracting variables from it.
		OutputString = ""
		OutputValue = 0
		ValueString = ""
		If CurrentEntryIndex > Len(InputText) Then
			OutputString = "EOS"
			Exit Sub
		End If
		
		CurrentChar = Mid(InputText, CurrentEntryIndex, 1)
		' Spaces are skipped by calling again, one nested call per space.
		If CurrentChar = " " Then
			CurrentEntryIndex = CurrentEntryIndex + 1
			ExtractToken()
			Exit Sub
		End If
		
		If CurrentChar = "+" Or CurrentChar = "-" Or CurrentChar = "*" Or CurrentChar = "/" Or CurrentChar = "^" Or CurrentChar = "(" Or CurrentChar = ")" Or CurrentChar = "!" Or CurrentChar = "=" Then
			CurrentEntryIndex = CurrentEntryIndex + 1
			OutputString = CurrentChar
		Else
			' A number may start with a dot: ".5" skips the first digit loop, takes "." and then
			' "5", giving 0.5.
			If (CurrentChar >= "0" And CurrentChar <= "9") Or CurrentChar = "." Then
				While (CurrentChar >= "0" And CurrentChar <= "9")
					ValueString = ValueString & CurrentChar
					CurrentEntryIndex = CurrentEntryIndex + 1
					If CurrentEntryIndex <= Len(InputText) Then
						CurrentChar = Mid(InputText, CurrentEntryIndex, 1)
					Else
						' An empty CurrentChar ends the scanning loops at the end of input.
						CurrentChar = ""
					End If
				End While
				
				While CurrentChar = "."
					ValueString = ValueString & CurrentChar
					CurrentEntryIndex = CurrentEntryIndex + 1
					If CurrentEntryIndex <= Len(InputText) Then
						CurrentChar = Mid(InputText, CurrentEntryIndex, 1)
					Else
						CurrentChar = ""
					End If
				End While
				
				While (CurrentChar >= "0" And CurrentChar <= "9")
					ValueString = ValueString & CurrentChar
					CurrentEntryIndex = CurrentEntryIndex + 1
					If CurrentEntryIndex <= Len(InputText) Then
						CurrentChar = Mid(InputText, CurrentEntryIndex, 1)
					Else
						CurrentChar = ""
					End If
				End While
				OutputString = "Number"
				OutputValue = CDbl(ValueString)
			Else
				' Letter runs are compared in lower case, so "PI" and "Pi" also give the number.
				If (LCase(CurrentChar) >= "a" And LCase(CurrentChar) <= "z") Then
					
					While (LCase(CurrentChar) >= "a" And LCase(CurrentChar) <= "z")
						ValueString = ValueString & CurrentChar
						CurrentEntryIndex = CurrentEntryIndex + 1
						If CurrentEntryIndex <= Len(InputText) Then
							CurrentChar = Mid(InputText, CurrentEntryIndex, 1)
						Else
							CurrentChar = ""
						End If
					End While
					
					If LCase(ValueString) = "pi" Or LCase(ValueString) = "e" Then
						OutputString = "Number"
						If LCase(ValueString) = "pi" Then
							' Pi is slightly below System.Math.PI, so results can differ
							' in the last digits.
							OutputValue = Pi
						Else
							OutputValue = System.Math.Exp(1)
						End If
					Else
						
						OutputString = LCase(ValueString)
					End If
				End If
			End If
		End If
	End Sub
End Module
