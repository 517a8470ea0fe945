' Carries the account and connection settings used to reach an e-signature vendor as serializable
' data-contract properties, which the only constructor fills in a single call.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.ESignInterface

  <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class Credentials
    Inherits InsObject

    ''' <summary>
    ''' Every member has EmitDefaultValue set to False, so a property left Nothing, or an
    ''' ESignVendorId of zero, is omitted when serialized and comes back at its default.
    ''' </summary>
    <DataMember(Name:="IntegratorKey", EmitDefaultValue:=False)> Public Property IntegratorKey As String
    <DataMember(Name:="AccountId", EmitDefaultValue:=False)> Public Property AccountId As String
    <DataMember(Name:="Email", EmitDefaultValue:=False)> Public Property Email As String
    <DataMember(Name:="UserId", EmitDefaultValue:=False)> Public Property UserId As String
    <DataMember(Name:="Password", EmitDefaultValue:=False)> Public Property Password As String
    <DataMember(Name:="Proxy", EmitDefaultValue:=False)> Public Property Proxy As String
    <DataMember(Name:="ApiUrl", EmitDefaultValue:=False)> Public Property ApiUrl As String
    <DataMember(Name:="AdminUrl", EmitDefaultValue:=False)> Public Property AdminUrl As String
    <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> Public Property AgencyName As String
    <DataMember(Name:="ESignVendorId", EmitDefaultValue:=False)> Public Property ESignVendorId As Integer
    <DataMember(Name:="AccountEmail", EmitDefaultValue:=False)> Public Property AccountEmail As String
    <DataMember(Name:="CredentialUrl", EmitDefaultValue:=False)> Public Property CredentialUrl As String
    ''' <summary>
    ''' ESignVendorId and this collection are not constructor parameters; they stay zero and Nothing
    ''' until assigned.
    ''' </summary>
    <DataMember(Name:="InterfaceConfigSettings", EmitDefaultValue:=False)> Public Property InterfaceConfigSettings As InsCollection(Of InterfaceConfigSettings)

    ''' <summary>
    ''' Declaring this constructor means the class has no parameterless one, so callers must pass
    ''' all eleven values; userId comes before email here, unlike the property order, so positional
    ''' arguments must follow this list.
    ''' </summary>
    Public Sub New(ByVal integratorKey As String, ByVal accountId As String, ByVal userId As String, ByVal email As String, password As String,
                   ByVal proxy As String, ByVal apiUrl As String, ByVal adminUrl As String, ByVal agencyName As String, ByVal accountEmail As String, ByVal credentialUrl As String)
      Me.IntegratorKey = integratorKey
      Me.AccountId = accountId
      Me.UserId = userId
      Me.Email = email
      Me.Password = password
      Me.Proxy = proxy
      Me.ApiUrl = apiUrl
      Me.AdminUrl = adminUrl
      Me.AgencyName = agencyName
      Me.AccountEmail = accountEmail
      Me.CredentialUrl = credentialUrl
    End Sub

  End Class

End Namespace
