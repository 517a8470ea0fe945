' Names the policy form to remove from a print XML record: the policy and its image number, the
' print XML id and the policy form number. RequestData is an explicit DataContract, so its fields
' travel under their DataMember names, and each is omitted when 0. Request wraps the data as
' DeletePolicyFormFromPrintXML.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.DeletePolicyFormFromPrintXML

<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' The PolicyId and PolicyImageNum pair also appears in the GetPrintProcess, PreviewForm and
    ''' UpdatePrintXMLStatus requests.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            m_PolicyId = value
        End Set
    End Property

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Private m_PolicyImageNum As Integer

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

    ''' <summary>
    ''' A PrintXMLId of 0 is omitted from the message, so it cannot be told apart from an unset one.
    ''' </summary>
    <DataMember(Name:="PrintXMLId", EmitDefaultValue:=False)> _
    Private m_PrintXMLId As Integer

    Public Property PrintXMLId() As Integer
        Get
            Return m_PrintXMLId
        End Get
        Set(ByVal value As Integer)
            m_PrintXMLId = value
        End Set
    End Property

    <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)> _
    Private m_PolicyFormNum As Integer

    Public Property PolicyFormNum() As Integer
        Get
            Return m_PolicyFormNum
        End Get
        Set(ByVal value As Integer)
            m_PolicyFormNum = value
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

<MessageContract(WrapperName:="DeletePolicyFormFromPrintXML.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
