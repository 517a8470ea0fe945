' Message contracts for the DeleteComposerUser operation. The request carries only the composer
' user id, and the response carries a Success flag. Both are wrapped by the generic Request and
' Response base classes. Zero ids and False results are not emitted because
' EmitDefaultValue:=False is set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace DiamondComposerService.DeleteComposerUser
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase


#Region "Data Members"

    ''' <summary>
    ''' An id of 0 is not written to the message. A receiver gets 0 both when the caller sent 0 and
    ''' when the caller left the id unset.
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
    ''' Only True reaches the wire; a missing Success is read back as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region


#Region "Class Properties"

    Public Property Success As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="DeleteComposerUser.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="DeleteComposerUser.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
