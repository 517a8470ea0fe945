' Sets the output type, print recipient and suppression details on a PrintForm. RequestData
' carries the form along with an OutputType, a PrintRecipient, a suppression date and a reason.
' Request wraps the data as SetPrintFormSuppressionAndOutputType.Request. Serialization callbacks
' normalise the reason: a blank reason travels as absent, and it is String.Empty again on both
' sides afterwards.
Imports Diamond.Common.Objects.Printing
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Printing

Namespace PrintingService.SetPrintFormSuppressionAndOutputType

<DataContract(), KnownType(GetType(PrintForm))> _
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PrintForm", EmitDefaultValue:=False)> _
    Private m_PrintForm As PrintForm

    Public Property PrintForm() As PrintForm
        Get
            Return m_PrintForm
        End Get
        Set(ByVal value As PrintForm)
            m_PrintForm = value
        End Set
    End Property

    <DataMember(Name:="OutputType", EmitDefaultValue:=False)> _
    Private m_OutputType As OutputType

    Public Property OutputType() As OutputType
        Get
            Return m_OutputType
        End Get
        Set(ByVal value As OutputType)
            m_OutputType = value
        End Set
    End Property

	<DataMember(Name:="PrintRecipient", EmitDefaultValue:=False)> _
	Private m_PrintRecipient As Global.Diamond.Common.Enums.Printing.PrintRecipient
	Public Property PrintRecipient() As Global.Diamond.Common.Enums.Printing.PrintRecipient
		Get
			Return m_PrintRecipient
		End Get
		Set(Value As Global.Diamond.Common.Enums.Printing.PrintRecipient)
			m_PrintRecipient = Value
		End Set
	End Property


    ''' <summary>
    ''' This is a private auto-property whose initial value is 1 January 1800. That value is not the
    ''' default Date, so it is written unless it is changed. A data contract serializer builds the
    ''' object without running that initializer, so an absent member reads back as the default Date
    ''' instead.
    ''' </summary>
    <DataMember(Name:="SuppressedDate", EmitDefaultValue:=False)> _
    Private Property m_SuppressedDate As New Date(1800, 1, 1)
    Public Property SuppressedDate() As Date
        Get
            Return m_SuppressedDate
        End Get
        Set(value As Date)
            m_SuppressedDate = value
        End Set
    End Property


	<DataMember(Name:="SuppressedReason", EmitDefaultValue:=False)> _
	Private m_SuppressedReason As String
	Public Property SuppressedReason() As String
		Get
			Return m_SuppressedReason
		End Get
		Set(val As String)
			m_SuppressedReason = val
		End Set
	End Property
  ''' <summary>
  ''' Turns a blank or whitespace reason into Nothing so that EmitDefaultValue drops it. For
  ''' example, a reason of "  " is sent as no SuppressedReason at all.
  ''' </summary>
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_SuppressedReason) Then
      m_SuppressedReason = Nothing
    End If
  End Sub

  ''' <summary>
  ''' After sending, turns Nothing back into String.Empty. The sender's object then holds "" in
  ''' place of the original whitespace.
  ''' </summary>
  <OnSerialized()> _
  Friend Sub OnSerializedMethod(context As StreamingContext)
    If m_SuppressedReason Is Nothing Then
      m_SuppressedReason = String.Empty
    End If
  End Sub

  ''' <summary>
  ''' An absent reason likewise arrives as String.Empty, so the property does not return Nothing
  ''' after a round trip.
  ''' </summary>
  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(context As StreamingContext)
    If m_SuppressedReason Is Nothing Then
      m_SuppressedReason = String.Empty
    End If
  End Sub
End Class

<MessageContract(WrapperName:="SetPrintFormSuppressionAndOutputType.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
