' Stand-in for the host program's SDK (see README): deep copy, value comparison and XML text of the
' data objects, shared by their Copy/Equals members, the local file and the printer stand-in.
Imports System.IO
Imports System.Xml.Serialization

Namespace DRADEVIO.bt.psa.v4.DataObjectV422
    Friend Module CXmlCopy
        Private ReadOnly m_Serializers As New Dictionary(Of Type, XmlSerializer)

        Private Function GetSerializer(ByVal objType As Type) As XmlSerializer
            SyncLock m_Serializers
                If Not m_Serializers.ContainsKey(objType) Then m_Serializers(objType) = New XmlSerializer(objType)
                Return m_Serializers(objType)
            End SyncLock
        End Function

        ''' <summary>The object as XML text.</summary>
        Public Function ToXml(ByVal obj As Object) As String
            Using writer As New StringWriter()
                GetSerializer(obj.GetType()).Serialize(writer, obj)
                Return writer.ToString()
            End Using
        End Function

        ''' <summary>An object of type T read from XML text.</summary>
        Public Function FromXml(Of T)(ByVal xml As String) As T
            Using reader As New StringReader(xml)
                Return CType(GetSerializer(GetType(T)).Deserialize(reader), T)
            End Using
        End Function

        ''' <summary>A deep copy made through the object's XML.</summary>
        Public Function DeepCopy(Of T)(ByVal obj As T) As T
            If obj Is Nothing Then Return Nothing
            Using reader As New StringReader(ToXml(obj))
                Return CType(GetSerializer(obj.GetType()).Deserialize(reader), T)
            End Using
        End Function

        ''' <summary>True when both objects are of one type and hold the same values.</summary>
        Public Function SameValues(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            Return a.GetType() Is b.GetType() AndAlso ToXml(a) = ToXml(b)
        End Function
    End Module
End Namespace
