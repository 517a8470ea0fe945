' Message contracts for LoadComposerRoles. The request holds a customer id and a composer user id.
' The response returns two collections, the composer roles and the authorities. Both collection
' getters create an empty InsCollection when the field is Nothing, so readers never get Nothing
' back. Request and Response wrap the data through the generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadComposerRoles
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase


#Region "Data Members"

    ''' <summary>
    ''' CustomerId is a Short, so values are limited to -32768 to 32767. A 0 customer id is omitted
    ''' from the message.
    ''' </summary>
    <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
    <DataMember(Name:="ComposerUsersId", EmitDefaultValue:=False)> Private m_ComposerUsersId As Integer

#End Region


#Region "Class Properties"

    Public Property CustomerId As Short
      Get
        Return m_CustomerId
      End Get
      Set(customerId As Short)
        m_CustomerId = customerId
      End Set
    End Property

    Public Property ComposerUsersId As Integer
      Get
        Return m_ComposerUsersId
      End Get
      Set(ComposerUsersId As Integer)
        m_ComposerUsersId = ComposerUsersId
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase



#Region "Data Members"

    <DataMember(Name:="ComposerRoles", EmitDefaultValue:=False)> Private m_ComposerRoles As InsCollection(Of ComposerRole)
    <DataMember(Name:="Authorities", EmitDefaultValue:=False)> Private m_Authorities As InsCollection(Of ComposerAuthority)

#End Region


#Region "Class Properties"

    ''' <summary>
    ''' Reading the property replaces a Nothing field with a new empty collection and stores it.
    ''' Because the DataMember sits on the field, a property read before serialization turns an
    ''' omitted element into an empty collection that is then written out.
    ''' </summary>
    Public Property ComposerRoles As InsCollection(Of ComposerRole)
      Get
        If m_ComposerRoles Is Nothing Then
          m_ComposerRoles = New InsCollection(Of ComposerRole)
        End If

        Return m_ComposerRoles
      End Get
      Set(ComposerRoles As InsCollection(Of ComposerRole))
        m_ComposerRoles = ComposerRoles
      End Set
    End Property

    ''' <summary>
    ''' Authorities uses the same lazy creation as ComposerRoles. A response that carries no
    ''' Authorities element still yields an empty collection to callers.
    ''' </summary>
    Public Property Authorities As InsCollection(Of ComposerAuthority)
      Get
        If m_Authorities Is Nothing Then
          m_Authorities = New InsCollection(Of ComposerAuthority)
        End If

        Return m_Authorities
      End Get
      Set(Authorities As InsCollection(Of ComposerAuthority))
        m_Authorities = Authorities
      End Set
    End Property
#End Region

  End Class

  ''' <summary>
  ''' Request adds no members; everything it carries comes from RequestBase(Of RequestData).
  ''' </summary>
  <MessageContract(WrapperName:="LoadComposerRoles.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadComposerRoles.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
