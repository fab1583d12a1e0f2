' Stand-in for the host program's SDK (see README): what the data format converters share. Every older
' format carries the v4.22 data as its XML, so a conversion writes or reads that XML.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422
    Friend Module CConvertXml

        ''' <summary>The object's XML; empty for Nothing.</summary>
        Public Function ToXml(ByVal obj As Object) As String
            If obj Is Nothing Then
                Return ""
            End If
            Return CXmlCopy.ToXml(obj)
        End Function

        ''' <summary>The object read from its XML; Nothing for an empty text.</summary>
        Public Function FromXml(Of T)(ByVal strXml As String) As T
            If String.IsNullOrEmpty(strXml) Then
                Return Nothing
            End If
            Return CXmlCopy.FromXml(Of T)(strXml)
        End Function

        ''' <summary>
        ''' The object read from its XML into objTarget (every property the XML holds copied), or into a
        ''' new object when objTarget is Nothing; the target is returned.
        ''' </summary>
        Public Function FillFromXml(Of T As New)(ByVal strXml As String, ByVal objTarget As T) As T
            If objTarget Is Nothing Then
                objTarget = New T
            End If
            Dim objSource As T = FromXml(Of T)(strXml)
            If objSource IsNot Nothing Then
                For Each objProperty As System.Reflection.PropertyInfo In GetType(T).GetProperties()
                    If objProperty.CanRead AndAlso objProperty.CanWrite AndAlso objProperty.GetIndexParameters().Length = 0 _
                       AndAlso Not objProperty.IsDefined(GetType(System.Xml.Serialization.XmlIgnoreAttribute), True) Then
                        objProperty.SetValue(objTarget, objProperty.GetValue(objSource, Nothing), Nothing)
                    End If
                Next
            End If
            Return objTarget
        End Function

        ''' <summary>
        ''' The member of enum T named as enmValue (under any of its names); enmDefault when T has none.
        ''' </summary>
        Public Function ConvertEnum(Of T)(ByVal enmValue As [Enum], ByVal enmDefault As T) As T
            For Each strName As String In [Enum].GetNames(enmValue.GetType())
                If [Enum].Parse(enmValue.GetType(), strName).Equals(enmValue) AndAlso [Enum].IsDefined(GetType(T), strName) Then
                    Return CType([Enum].Parse(GetType(T), strName), T)
                End If
            Next
            Return enmDefault
        End Function

    End Module
End Namespace
