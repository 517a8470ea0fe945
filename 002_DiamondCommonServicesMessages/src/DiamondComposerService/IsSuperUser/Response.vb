' Message contracts for the IsSuperUser query. The request sends a composer user id, and the
' response returns a single Boolean answer. The generic RequestBase and ResponseBase carry them as
' message bodies. EmitDefaultValue:=False on both fields means a 0 id and a False answer are not
' serialized.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace DiamondComposerService.IsSuperUser
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase


#Region "Data Members"

    ''' <summary>
    ''' A 0 id is omitted from the request and arrives as 0 because the absent Integer member keeps
    ''' its default.
    ''' </summary>
    <DataMember(Name:="ComposerUsersId", EmitDefaultValue:=False)> Private m_ComposerUsersId As Integer

#End Region


#Region "Class Properties"

    Public Property ComposerUsersId As Integer
      Get
        Return m_ComposerUsersId
      End Get
      Set(iD As Integer)
        m_ComposerUsersId = iD
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase


#Region "Data Members"

    ''' <summary>
    ''' A False answer is not written, so a client reading a response with no IsSuperUser element
    ''' gets False.
    ''' </summary>
    <DataMember(Name:="IsSuperUser", EmitDefaultValue:=False)> Private m_IsSuperUser As Boolean

#End Region


#Region "Class Properties"

    Public Property IsSuperUser As Boolean
      Get
        Return m_IsSuperUser
      End Get
      Set(value As Boolean)
        m_IsSuperUser = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="IsSuperUser.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="IsSuperUser.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
