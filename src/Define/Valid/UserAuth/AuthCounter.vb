' Checks a user-authentication counter record against its definition, field by field, and stops at
' the first field that fails. Each check goes through the inherited chkDefineItem. On failure, the
' failing item's constant is stored in Validater.ErrorItem_AUTH_COUNTER. For list elements, the
' element index is also stored in Validater.ErrorArrayPoint, so callers read those shared fields
' right after a False result. AuthNo and UserType are checked first, then the five counter lists
' in a fixed order, each by its size and then element by element.
Namespace Define.Valid.UserAuth
	Public Class AuthCounter
		Inherits Check.CommonCheck

		''' <summary>
		''' Returns True only when every field and list element passes. The first failure decides
		''' which error item is recorded, so reordering the checks changes what is reported.
		''' </summary>
		Public Overloads Shared Function Valid(ByVal objCheckObject As DataObjectV422.Device.UserAuth.Parameter.CAuthCounter, ByVal objDefObject As Define.Objects.Auth.CAuthCounter) As Boolean

			Dim objCounter As DataObjectV422.Device.UserAuth.Parameter.CAuthCounter = objCheckObject

			If Not chkDefineItem(objCounter.AuthNo, objDefObject.AuthNo) Then
				Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.AuthNo
				Return False
			End If

			If Not chkDefineItem(objCounter.UserType, objDefObject.UserType) Then
				Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.UserType
				Return False
			End If

			' A missing list is treated as an empty one: the text "0" is checked against the
			' defined ArraySize. A definition that does not allow zero entries therefore rejects a
			' record with no total counter list.
			If IsNothing(objCounter.TotalCounterList) Then
				If Not chkDefineItem("0", objDefObject.TotalCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalCounterList_ArraySize
					Return False
				End If
			Else
				' The count is passed as text, like the "0" above. A list with 3 entries is
				' checked as "3" against ArraySize before any element is looked at.
				If Not chkDefineItem(objCounter.TotalCounterList.Count.ToString(), objDefObject.TotalCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalCounterList_ArraySize
					Return False
				End If

				' Every element is checked against the definition's single Counter entry, not
				' against a per-index entry. If element 2 fails its CounterType check,
				' ErrorArrayPoint becomes 2 and that element's Count is not checked.
				For i As Integer = 0 To objCounter.TotalCounterList.Count - 1
					If Not chkDefineItem(objCounter.TotalCounterList(i).CounterType, objDefObject.TotalCounterList.Counter.CounterType) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalCounterList_TotalCounter_CounterType
						' Only element failures set ErrorArrayPoint. Failures of AuthNo, UserType
						' or a list size leave it as it was.
						Validater.ErrorArrayPoint = i
						Return False
					End If
					If Not chkDefineItem(objCounter.TotalCounterList(i).Count, objDefObject.TotalCounterList.Counter.Count) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalCounterList_TotalCounter_Count
						Validater.ErrorArrayPoint = i
						Return False
					End If
				Next
			End If

			' The copy, print and scan/fax counter lists follow the same pattern as the total
			' counter list, each with its own error constants.
			If IsNothing(objCounter.CopyCounterList) Then
				If Not chkDefineItem("0", objDefObject.CopyCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.CopyCounterList_ArraySize
					Return False
				End If
			Else
				If Not chkDefineItem(objCounter.CopyCounterList.Count.ToString(), objDefObject.CopyCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.CopyCounterList_ArraySize
					Return False
				End If

				For i As Integer = 0 To objCounter.CopyCounterList.Count - 1
					If Not chkDefineItem(objCounter.CopyCounterList(i).CounterType, objDefObject.CopyCounterList.Counter.CounterType) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.CopyCounterList_CopyCounter_CounterType
						Validater.ErrorArrayPoint = i
						Return False
					End If
					If Not chkDefineItem(objCounter.CopyCounterList(i).Count, objDefObject.CopyCounterList.Counter.Count) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.CopyCounterList_CopyCounter_Count
						Validater.ErrorArrayPoint = i
						Return False
					End If
				Next
			End If

			If IsNothing(objCounter.PrintCounterList) Then
				If Not chkDefineItem("0", objDefObject.PrintCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.PrintCounterList_ArraySize
					Return False
				End If
			Else
				If Not chkDefineItem(objCounter.PrintCounterList.Count.ToString(), objDefObject.PrintCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.PrintCounterList_ArraySize
					Return False
				End If

				For i As Integer = 0 To objCounter.PrintCounterList.Count - 1
					If Not chkDefineItem(objCounter.PrintCounterList(i).CounterType, objDefObject.PrintCounterList.Counter.CounterType) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.PrintCounterList_PrintCounter_CounterType
						Validater.ErrorArrayPoint = i
						Return False
					End If
					If Not chkDefineItem(objCounter.PrintCounterList(i).Count, objDefObject.PrintCounterList.Counter.Count) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.PrintCounterList_PrintCounter_Count
						Validater.ErrorArrayPoint = i
						Return False
					End If
				Next
			End If

			If IsNothing(objCounter.ScanFaxCounterList) Then
				If Not chkDefineItem("0", objDefObject.ScanFaxCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.ScanFaxCounterList_ArraySize
					Return False
				End If
			Else
				If Not chkDefineItem(objCounter.ScanFaxCounterList.Count.ToString(), objDefObject.ScanFaxCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.ScanFaxCounterList_ArraySize
					Return False
				End If

				For i As Integer = 0 To objCounter.ScanFaxCounterList.Count - 1
					If Not chkDefineItem(objCounter.ScanFaxCounterList(i).CounterType, objDefObject.ScanFaxCounterList.Counter.CounterType) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.ScanFaxCounterList_ScanFaxCounter_CounterType
						Validater.ErrorArrayPoint = i
						Return False
					End If
					If Not chkDefineItem(objCounter.ScanFaxCounterList(i).Count, objDefObject.ScanFaxCounterList.Counter.Count) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.ScanFaxCounterList_ScanFaxCounter_Count
						Validater.ErrorArrayPoint = i
						Return False
					End If
				Next
			End If

			' Size counters are keyed by SizeCode instead of CounterType and are checked against
			' the definition's SizeCounter entry.
			If IsNothing(objCounter.TotalSizeCounterList) Then
				If Not chkDefineItem("0", objDefObject.TotalSizeCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalSizeCounterList_ArraySize
					Return False
				End If
			Else
				If Not chkDefineItem(objCounter.TotalSizeCounterList.Count.ToString(), objDefObject.TotalSizeCounterList.ArraySize) Then
					Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalSizeCounterList_ArraySize
					Return False
				End If

				For i As Integer = 0 To objCounter.TotalSizeCounterList.Count - 1
					If Not chkDefineItem(objCounter.TotalSizeCounterList(i).SizeCode, objDefObject.TotalSizeCounterList.SizeCounter.SizeCode) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalSizeCounterList_SizeCounter_SizeCode
						Validater.ErrorArrayPoint = i
						Return False
					End If
					If Not chkDefineItem(objCounter.TotalSizeCounterList(i).Count, objDefObject.TotalSizeCounterList.SizeCounter.Count) Then
						Validater.ErrorItem_AUTH_COUNTER = Constant.Fixed.AUTH_COUNTER.TotalSizeCounterList_SizeCounter_Count
						Validater.ErrorArrayPoint = i
						Return False
					End If
				Next
			End If

			objCounter = Nothing

			Return True
		End Function

	End Class
End Namespace
