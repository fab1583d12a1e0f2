' Checks a user counter record read from the device against the model-specific definition and
' returns True only when every item passes. The checks run in a fixed order: TrackType and TrackID
' first, then the total, copy, print, scan/fax and total-size counter lists. The first failure
' ends the call. On failure, the shared Validater state receives the code of the failing item and,
' for an element inside a list, that element's index; the caller reads these after a False result.
' Each list is checked the same way: its length against the definition's ArraySize, then each
' element against one element definition shared by all entries.
Option Explicit On 
Option Strict On

Namespace Define.Valid.UserAuth
    ''' <summary>
    ''' ユーザー集計項目チェッククラス
    ''' </summary>
    Public Class TrackCounter
        Inherits Check.CommonCheck

#Region "Public Method"
        ''' <summary>
        ''' 機器に設定するユーザー集計項目に関する検証処理
        ''' </summary>
        ''' <param name="objCheckObject">User and Accessory Information Registration that retrieve information from device.</param>
        ''' <param name="objDefObject">機種固有データ</param>
        ''' <returns>Return true if validation is success, return false if validation is fail.</returns>
        ''' <remarks></remarks>
        Public Shared Function Valid(ByVal objCheckObject As DataObjectV422.Device.UserAuth.Parameter.CTrackCounter, ByVal objDefObject As Define.Objects.Auth.CTrackCounter) As Boolean
            ' There is one loop counter per counter list, and each is read only inside its own
            ' loop.
            Dim idx1 As Integer
            Dim idx2 As Integer
            Dim idx3 As Integer
            Dim idx4 As Integer
            Dim idx5 As Integer

            ' Every failure path records the item in Validater before returning False, so the
            ' order of these blocks decides which item is reported when several are wrong.
            With objCheckObject
                'TrackType一致チェック
                If chkDefineItem(.TrackType, objDefObject.TrackType) = False Then
                    ' The error item code tells the caller which field failed; scalar fields
                    ' record no array index.
                    Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TrackType
                    Return False
                End If

                'TrackID一致チェック
                If chkDefineItem(.TrackID, objDefObject.TrackID) = False Then
                    Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TrackID
                    Return False
                End If
                ' A missing list is treated as zero elements. The text "0" is checked against
                ' ArraySize, so the definition decides whether an absent list is acceptable.
                If .TotalCounterList Is Nothing = True Then
                    'TotalCounterList配列サイズ一致チェック
                    If chkDefineItem("0", objDefObject.TotalCounterList.ArraySize) = False Then
                        ' Size failures set only the item code, so ErrorArrayPoint keeps whatever
                        ' value it already held.
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalCounterList_ArraySize
                        Return False
                    End If
                Else
                    'TotalCounterList配列サイズ一致チェック
                    If chkDefineItem(.TotalCounterList.Count.ToString, objDefObject.TotalCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalCounterList_ArraySize
                        Return False
                    End If

                    ' Every element is checked against the single Counter entry of the definition,
                    ' so all entries share one set of rules, and the loop stops at the first bad
                    ' element.
                    For idx1 = 0 To .TotalCounterList.Count - 1
                        'totalCounter//CounterType一致チェック
                        If chkDefineItem(.TotalCounterList(idx1).CounterType, objDefObject.TotalCounterList.Counter.CounterType) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalCounterList_TotalCounter_CounterType
                            ' ErrorArrayPoint is zero-based, so a failure on the second entry
                            ' records 1.
                            Validater.ErrorArrayPoint = idx1
                            Return False
                        End If

                        'totalCounter//Count一致チェック
                        If chkDefineItem(.TotalCounterList(idx1).Count, objDefObject.TotalCounterList.Counter.Count) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalCounterList_TotalCounter_Count
                            Validater.ErrorArrayPoint = idx1
                            Return False
                        End If
                    Next idx1

                End If
                ' The copy list follows the same steps as the total list: an absent list counts as
                ' "0", then the length is checked, then each element against the CopyCounterList
                ' counter entry.
                If .CopyCounterList Is Nothing = True Then
                    'CopyCounterList配列サイズ一致チェック
                    If chkDefineItem("0", objDefObject.CopyCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.CopyCounterList_ArraySize
                        Return False
                    End If
                Else
                    'CopyCounterList配列サイズ一致チェック
                    If chkDefineItem(.CopyCounterList.Count.ToString, objDefObject.CopyCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.CopyCounterList_ArraySize
                        Return False
                    End If

                    ' CounterType is checked before Count for each element, so an entry with both
                    ' wrong reports CounterType.
                    For idx2 = 0 To .CopyCounterList.Count - 1
                        'CopyCounter//CounterType一致チェック
                        If chkDefineItem(.CopyCounterList(idx2).CounterType, objDefObject.CopyCounterList.Counter.CounterType) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.CopyCounterList_CopyCounter_CounterType
                            Validater.ErrorArrayPoint = idx2
                            Return False
                        End If

                        'CopyCounter//Count一致チェック
                        If chkDefineItem(.CopyCounterList(idx2).Count, objDefObject.CopyCounterList.Counter.Count) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.CopyCounterList_CopyCounter_Count
                            Validater.ErrorArrayPoint = idx2
                            Return False
                        End If
                    Next idx2

                End If
                ' Print counters use the same null, size and per-element sequence, and this block
                ' is reached only if all earlier lists passed.
                If .PrintCounterList Is Nothing = True Then
                    'PrintCounterList配列サイズ一致チェック
                    If chkDefineItem("0", objDefObject.PrintCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.PrintCounterList_ArraySize
                        Return False
                    End If
                Else
                    'PrintCounterList配列サイズ一致チェック
                    If chkDefineItem(.PrintCounterList.Count.ToString, objDefObject.PrintCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.PrintCounterList_ArraySize
                        Return False
                    End If

                    For idx3 = 0 To .PrintCounterList.Count - 1
                        'PrintCounter//CounterType一致チェック
                        If chkDefineItem(.PrintCounterList(idx3).CounterType, objDefObject.PrintCounterList.Counter.CounterType) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.PrintCounterList_PrintCounter_CounterType
                            Validater.ErrorArrayPoint = idx3
                            Return False
                        End If

                        'PrintCounter//Count一致チェック
                        If chkDefineItem(.PrintCounterList(idx3).Count, objDefObject.PrintCounterList.Counter.Count) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.PrintCounterList_PrintCounter_Count
                            Validater.ErrorArrayPoint = idx3
                            Return False
                        End If
                    Next idx3
                End If

                ' The scan/fax list is checked like the others, with its own error item codes for
                ' size, CounterType and Count.
                If .ScanFaxCounterList Is Nothing = True Then
                    'ScanFaxCounterList配列サイズ一致チェック
                    If chkDefineItem("0", objDefObject.ScanFaxCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.ScanFaxCounterList_ArraySize
                        Return False
                    End If
                Else
                    'ScanFaxCounterList配列サイズ一致チェック
                    If chkDefineItem(.ScanFaxCounterList.Count.ToString, objDefObject.ScanFaxCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.ScanFaxCounterList_ArraySize
                        Return False
                    End If

                    For idx4 = 0 To .ScanFaxCounterList.Count - 1
                        'ScanFaxCounter//CounterType一致チェック
                        If chkDefineItem(.ScanFaxCounterList(idx4).CounterType, objDefObject.ScanFaxCounterList.Counter.CounterType) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.ScanFaxCounterList_ScanFaxCounter_CounterType
                            Validater.ErrorArrayPoint = idx4
                            Return False
                        End If

                        'ScanFaxCounter//Count一致チェック
                        If chkDefineItem(.ScanFaxCounterList(idx4).Count, objDefObject.ScanFaxCounterList.Counter.Count) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.ScanFaxCounterList_ScanFaxCounter_Count
                            Validater.ErrorArrayPoint = idx4
                            Return False
                        End If

                    Next idx4
                End If

                ' The size list differs only in its element fields: each entry's SizeCode and
                ' Count are checked against the SizeCounter entry instead of CounterType and
                ' Count.
                If .TotalSizeCounterList Is Nothing = True Then
                    'TotalSizeCounterList配列サイズ一致チェック
                    If chkDefineItem("0", objDefObject.TotalSizeCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalSizeCounterList_ArraySize
                        Return False
                    End If
                Else
                    'TotalSizeCounterList配列サイズ一致チェック
                    If chkDefineItem(.TotalSizeCounterList.Count.ToString, objDefObject.TotalSizeCounterList.ArraySize) = False Then
                        Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalSizeCounterList_ArraySize
                        Return False
                    End If

                    For idx5 = 0 To .TotalSizeCounterList.Count - 1
                        'TotalSizeCounter//SizeCode一致チェック
                        If chkDefineItem(.TotalSizeCounterList(idx5).SizeCode, objDefObject.TotalSizeCounterList.SizeCounter.SizeCode) = False Then
                            ' The index recorded here refers to the size list, so the caller must
                            ' pair ErrorArrayPoint with the item code to know which list it
                            ' indexes.
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalSizeCounterList_SizeCounter_SizeCode
                            Validater.ErrorArrayPoint = idx5
                            Return False
                        End If

                        'TotalSizeCounter//Count一致チェック
                        If chkDefineItem(.TotalSizeCounterList(idx5).Count, objDefObject.TotalSizeCounterList.SizeCounter.Count) = False Then
                            Validater.ErrorItem_TRACK_COUNTER = Constant.Fixed.TRACK_COUNTER.TotalSizeCounterList_SizeCounter_Count
                            Validater.ErrorArrayPoint = idx5
                            Return False
                        End If

                    Next idx5
                End If


            End With

            ' Execution reaches this line only when TrackType, TrackID and every element of all
            ' five lists passed.
            Return True

        End Function

#End Region

    End Class
End Namespace
