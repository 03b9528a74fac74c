Option Strict Off
Option Explicit On
Module modScanning
	''' <summary>
	''' Reads one token starting at the 1-based CurrentEntryIndex and leaves the index just past it.
	''' OutputString becomes an operator character, "Number" with OutputValue set, a lowercased
	''' word, or "EOS". Any other character gives "" and the index does not move.
	''' </summary>
	Sub ExtractToken()
		' This procedure shows how the program is capable of taking a logical expression represen
		' ted as a string and extracting variables from it.
		OutputString = ""
		OutputValue = 0
		ValueString = ""
		If CurrentEntryIndex > Len(InputString_Renamed) Then
			OutputString = "EOS"
			Exit Sub
		End If
		
		Char_Renamed = Mid(InputString_Renamed, CurrentEntryIndex, 1)
		' Each space costs one recursive call.
		If Char_Renamed = " " Then
			CurrentEntryIndex = CurrentEntryIndex + 1
			ExtractToken()
			Exit Sub
		End If
		
		If Char_Renamed = "+" Or Char_Renamed = "-" Or Char_Renamed = "*" Or Char_Renamed = "/" Or Char_Renamed = "^" Or Char_Renamed = "(" Or Char_Renamed = ")" Or Char_Renamed = "!" Or Char_Renamed = "=" Then
			CurrentEntryIndex = CurrentEntryIndex + 1
			OutputString = Char_Renamed
		Else
			' The scan takes digits, then a run of dots, then digits. CDbl decides whether the
			' collected text is a number.
			If (Char_Renamed >= "0" And Char_Renamed <= "9") Or Char_Renamed = "." Then
				While (Char_Renamed >= "0" And Char_Renamed <= "9")
					ValueString = ValueString & Char_Renamed
					CurrentEntryIndex = CurrentEntryIndex + 1
					If CurrentEntryIndex <= Len(InputString_Renamed) Then
						Char_Renamed = Mid(InputString_Renamed, CurrentEntryIndex, 1)
					Else
						' An empty Char_Renamed ends the scanning loops at the end of input.
						Char_Renamed = ""
					End If
				End While
				
				While Char_Renamed = "."
					ValueString = ValueString & Char_Renamed
					CurrentEntryIndex = CurrentEntryIndex + 1
					If CurrentEntryIndex <= Len(InputString_Renamed) Then
						Char_Renamed = Mid(InputString_Renamed, CurrentEntryIndex, 1)
					Else
						Char_Renamed = ""
					End If
				End While
				
				While (Char_Renamed >= "0" And Char_Renamed <= "9")
					ValueString = ValueString & Char_Renamed
					CurrentEntryIndex = CurrentEntryIndex + 1
					If CurrentEntryIndex <= Len(InputString_Renamed) Then
						Char_Renamed = Mid(InputString_Renamed, CurrentEntryIndex, 1)
					Else
						Char_Renamed = ""
					End If
				End While
				OutputString = "Number"
				OutputValue = CDbl(ValueString)
			Else
				' A lone "e" always becomes the constant, so "1e5" scans as 1, e, 5.
				If (LCase(Char_Renamed) >= "a" And LCase(Char_Renamed) <= "z") Then
					
					While (LCase(Char_Renamed) >= "a" And LCase(Char_Renamed) <= "z")
						ValueString = ValueString & Char_Renamed
						CurrentEntryIndex = CurrentEntryIndex + 1
						If CurrentEntryIndex <= Len(InputString_Renamed) Then
							Char_Renamed = Mid(InputString_Renamed, CurrentEntryIndex, 1)
						Else
							Char_Renamed = ""
						End If
					End While
					
					If LCase(ValueString) = "pi" Or LCase(ValueString) = "e" Then
						OutputString = "Number"
						If LCase(ValueString) = "pi" Then
							' This literal is slightly below System.Math.PI, so results can differ
							' in the last digits.
							OutputValue = 3.14159265358979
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
