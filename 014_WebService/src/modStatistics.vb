' Computes descriptive statistics over the module-level MainArray, which must hold at least one
' number before any function runs. Each function recomputes from MainArray when called, so they
' call each other freely: Mean from SumX and SS, SD from Variance, SE from SD and SS. Variance
' depends on Deviations having filled DeviationArray first. Most functions share the module-level
' loop counter i.
Option Strict Off
Option Explicit On
Module modStatistics
	
	Dim DeviationArray() As Double
	Dim i As Integer
	Public InOrder() As Object
	
	Function Mean()
		Mean = SumX / SS
	End Function
	
	''' <summary>
	''' Keeps distinct values and their counts in two parallel arrays, then finds the top count; if
	''' it is 1 every value is unique and "N/A" is returned. Ties are joined, so 1,2,2,3,3 gives "2,
	''' 3" and 1,2,2 gives 2.
	''' </summary>
	Function Mode()
		Dim valuesAndCnts(0) As Integer
		Dim valueIndex As Integer, alreadyincludedfound As Boolean, most, indxofmost As Integer, modeStr As String
		Dim valuesArray(0) As Double
		Dim OutputArray() As Object
		valuesArray(0) = MainArray(0)
		
		valuesAndCnts(0) = 1
		For i = 1 To UBound(MainArray)
			alreadyincludedfound = False
			For valueIndex = 0 To UBound(valuesArray)
				If MainArray(i) = valuesArray(valueIndex) Then
					valuesAndCnts(valueIndex) = valuesAndCnts(valueIndex) + 1
					alreadyincludedfound = True
					Exit For
				End If
			Next
			If alreadyincludedfound = False Then
				ReDim Preserve valuesArray(UBound(valuesArray) + 1)
				ReDim Preserve valuesAndCnts(UBound(valuesAndCnts) + 1)
				valuesArray(UBound(valuesArray)) = MainArray(i)
				valuesAndCnts(UBound(valuesAndCnts)) = 1
			End If
		Next
		
		most = valuesAndCnts(0)
		
		For i = 1 To UBound(valuesAndCnts)
			If valuesAndCnts(i) > most Then
				indxofmost = i
				most = valuesAndCnts(i)
			End If
		Next
		
		If valuesAndCnts(indxofmost) = 1 Then
			Mode = "N/A"
			Exit Function
		End If
		
		' Slot 0 of OutputArray is left empty, so UBound equals the number of tied values and
		' listing starts at 1.
		ReDim OutputArray(0)
		For i = 0 To UBound(valuesAndCnts)
			If valuesAndCnts(i) = most Then
				ReDim Preserve OutputArray(UBound(OutputArray) + 1)
				OutputArray(UBound(OutputArray)) = valuesArray(i)
			End If
		Next
		If UBound(OutputArray) > 1 Then
			modeStr = ""
			For i = 1 To UBound(OutputArray)
				If i = UBound(OutputArray) Then
					modeStr = modeStr & CStr(OutputArray(i))
				Else
					modeStr = modeStr & CStr(OutputArray(i)) & ", "
				End If
			Next
			Mode = modeStr
		Else
			Mode = valuesArray(indxofmost)
		End If
	End Function
	
	Function SumX()
		Value = 0
		For i = 0 To UBound(MainArray)
			Value = Value + (MainArray(i))
		Next 
		SumX = Value
	End Function
	
	Function SumX2()
		Value = 0
		For i = 0 To UBound(MainArray)
			Value = Value + ((MainArray(i)) ^ 2)
		Next 
		SumX2 = Value
	End Function
	
	Function SS()
		SS = UBound(MainArray) + 1
	End Function
	
	Function Range()
		Range = maxX - minX
	End Function
	
	Function Variance()
		Dim DeviationStr As String
		' Deviations is called for its side effect of refilling DeviationArray; the sum then
		' divides by the count, not count minus one, so 1 and 3 give variance 1, SD 1 and SE about
		' 0.707.
		DeviationStr = Deviations
		Value = 0
		For i = 0 To UBound(DeviationArray)
			Value = Value + DeviationArray(i) ^ 2
		Next 
		Variance = Value / SS
	End Function
	
	Function SD()
		SD = System.Math.Sqrt(Variance)
	End Function
	
	Function SE()
		SE = SD / System.Math.Sqrt(SS)
	End Function
	
	Function minX()
		Dim Value As Double
		If UBound(MainArray) = 0 Then
			minX = MainArray(0)
			Exit Function
		End If
		Value = MainArray(0)
		For i = 1 To UBound(MainArray)
			If (MainArray(i) < Value) Then Value = MainArray(i)
		Next 
		minX = Value
	End Function
	
	''' <summary>
	''' Builds InOrder by repeatedly taking the smallest remaining value out of a copy, so
	''' InOrder(1) to InOrder(n) is sorted and slot 0 stays empty.
	''' </summary>
	Function Median()
		Dim originalArray() As Object, ModifiedArray() As Object, Loc As Integer, Smallest As Double, XoutNumOfTimes As Integer, Value As Integer
		ReDim InOrder(0)
		ReDim originalArray(UBound(MainArray))
		ReDim ModifiedArray(UBound(MainArray))
		For i = 0 To UBound(MainArray)
			originalArray(i) = MainArray(i)
		Next 
		For XoutNumOfTimes = 0 To UBound(MainArray)
			Loc = 0
			Smallest = originalArray(0)
			If UBound(originalArray) <> 0 Then
				For i = 1 To UBound(originalArray)
					If originalArray(i) < Smallest Then
						Loc = i
						Smallest = originalArray(i)
					End If
				Next 
			End If
			ReDim Preserve InOrder(UBound(InOrder) + 1)
			InOrder(UBound(InOrder)) = Smallest
			
			If UBound(originalArray) = 0 Then Exit For
			
			' Values after the smallest move down one place, and both arrays then shrink by one.
			For i = 0 To UBound(originalArray)
				If i < Loc Then
					ModifiedArray(i) = originalArray(i)
				ElseIf i > Loc Then 
					ModifiedArray(i - 1) = originalArray(i)
				End If
			Next 
			
			ReDim originalArray(UBound(ModifiedArray) - 1)
			For i = 0 To UBound(ModifiedArray) - 1
				originalArray(i) = ModifiedArray(i)
			Next 
			ReDim ModifiedArray(UBound(ModifiedArray) - 1)
		Next 
		Value = UBound(InOrder)
		' Value is the count; an even count averages the two middle items, so 1,2,3,4 gives 2 + (3
		' - 2) / 2 = 2.5, while an odd count takes the middle one.
		If Value / 2 = CInt(Value / 2) Then
			Median = InOrder(CInt(Value / 2)) + ((InOrder(CInt((Value + 2) / 2)) - InOrder(CInt(Value / 2))) / 2)
			Exit Function
		Else
			Median = InOrder(CInt((Value + 1) / 2))
		End If
	End Function
	
	Function maxX()
		Dim Value As Double
		If UBound(MainArray) = 0 Then
			maxX = MainArray(0)
			Exit Function
		End If
		Value = MainArray(0)
		For i = 1 To UBound(MainArray)
			If (MainArray(i) > Value) Then Value = MainArray(i)
		Next 
		maxX = Value
	End Function
	
	Function Deviations()
		Dim DeviationStr As String, j As Integer, X As Double
		X = Mean
		' The first loop uses its own j because Mean runs SumX, which resets the shared i.
		ReDim DeviationArray(UBound(MainArray))
		For j = 0 To UBound(DeviationArray)
			DeviationArray(j) = CDbl(MainArray(j) - Mean)
		Next
		DeviationStr = ""
		For i = 0 To UBound(DeviationArray)
			If i = UBound(DeviationArray) Then
				DeviationStr = DeviationStr & CStr(DeviationArray(i))
			Else
				DeviationStr = DeviationStr & CStr(DeviationArray(i)) & ", "
			End If
		Next 
		Deviations = DeviationStr
	End Function
End Module
