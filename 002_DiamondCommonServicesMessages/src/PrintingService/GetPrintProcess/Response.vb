' Returns a Success flag and a collection of PrintProcess entries, and wraps them as
' GetPrintProcess.Response. Both are DataMember fields that are omitted at their defaults, which
' are False and Nothing.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.GetPrintProcess

''' <summary>
''' KnownType lets the serializer read and write PrintForm instances wherever this object graph
''' declares a base type of PrintForm.
''' </summary>
<DataContract(), KnownType(GetType(PrintForm))> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Private m_Success As Boolean

    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal value As Boolean)
            m_Success = value
        End Set
    End Property

	''' <summary>
	''' Only Nothing is omitted, so an empty collection is still written. A client can therefore
	''' tell "no collection" apart from an empty one.
	''' </summary>
	<DataMember(Name:="PrintProcess", EmitDefaultValue:=False)> _
  Private m_PrintProcess As InsCollection(Of PrintProcess)
	Public Property PrintProcess() As InsCollection(Of PrintProcess)
		Get
			Return m_PrintProcess
		End Get
		Set(Value As InsCollection(Of PrintProcess))
			m_PrintProcess = Value
		End Set
	End Property
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(context As StreamingContext)

  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(context As StreamingContext)

  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(context As StreamingContext)

  End Sub
End Class

<MessageContract(WrapperName:="GetPrintProcess.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
