Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.CoreService
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.CreateClaimNote

  ''' <summary>
  ''' Represents the data transfer objects associated with a request.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' This will be the title of a note to be created in Journal under Tasks Menu of Phoenix
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="Title", EmitDefaultValue:=False)> _
    Public Property Title As String

    ''' <summary>
    ''' This will be the description of a note to be created in Journal under Tasks Menu of Phoenix
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="Note", EmitDefaultValue:=False)> _
    Public Property Note As String

    ''' <summary>
    ''' This is a boolean flag that specifies whether a note is automatically created by the system or not. (Keep it to True for a system generated note)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
    Public Property SystemGenerated As Boolean

    ''' <summary>
    ''' This value indentifies the ClaimControl. 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Public Property ClaimControlId As Integer

    ''' <summary>
    ''' This identifies a claimant to which the note to be attached
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Public Property ClaimantNum As Integer

    ''' <summary>
    ''' This identifies a feature to which the note to be attached
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
    Public Property FeatureNum As Integer

    ''' <summary>
    ''' This identifies a transaction to which the note to be attached
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)> _
    Public Property TransactionNum As Integer

    ''' <summary>
    ''' Refer to the AppTableId 6 in Phoenix for the values of notetypeid, The ClaimAPI will validate notetypeid against the AppTables 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="NoteTypeId", EmitDefaultValue:=False)> _
    Public Property NoteTypeId As Integer

  End Class


  ''' <summary>
  ''' Represents the data transfer objects associated with a response.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' This property represents the new note Id
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="NoteId", EmitDefaultValue:=False)> _
    Public Property NoteId As Integer

  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="CreateClaimNote.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the response.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="CreateClaimNote.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
