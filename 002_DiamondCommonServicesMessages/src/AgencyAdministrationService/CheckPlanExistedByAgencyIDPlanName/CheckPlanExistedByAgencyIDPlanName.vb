' Defines the request and response payloads for a plan-existence check. RequestData carries an
' agency ID and a description, and ResponseData returns one PlanExists flag. Request and Response
' wrap these payloads in message contracts whose wrapper element names match the operation.
' RequestData's three serialization callbacks make a blank description travel as an omitted
' element. After either serialization or deserialization finishes, the description reads as an
' empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AgencyAdministrationService.CheckPlanExistedByAgencyIDPlanName

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
    Private m_AgencyID As Integer

    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Private m_Description As String

    Public Property AgencyID() As Integer
      Get
        Return m_AgencyID
      End Get
      Set(ByVal value As Integer)
        m_AgencyID = value
      End Set
    End Property
    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(ByVal value As String)
        m_Description = value
      End Set
    End Property

    ''' <summary>
    ''' Runs before the object is written: an empty or whitespace-only description becomes Nothing,
    ''' so EmitDefaultValue:=False leaves the element out. For example, "   " is not sent at all.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If
    End Sub
    ''' <summary>
    ''' Runs after writing and turns Nothing back into String.Empty. A sender whose description was
    ''' "   " or Nothing is left holding "" rather than its original value.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub
    ''' <summary>
    ''' An omitted Description element leaves the field Nothing on arrival, so this replaces it with
    ''' "" for code on the receiving side.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'set up the object post deserialization
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is the default and is not emitted, but an absent element still reads back as False.
    ''' </summary>
    <DataMember(Name:="PlanExists", EmitDefaultValue:=False)>
    Private m_PlanExists As Boolean
    Public Property PlanExists() As Boolean
      Get
        Return m_PlanExists
      End Get
      Set(ByVal value As Boolean)
        m_PlanExists = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="CheckPlanExistedByAgencyIDPlanName.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="CheckPlanExistedByAgencyIDPlanName.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class


End Namespace
