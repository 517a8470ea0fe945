' Holds one IIX account record scoped by company, line-of-business, state and third-party
' environment ids. It also holds credentials, a service URL, billing details, product and
' transmission type ids, and limits on connection and response attempts. Fields map to columns
' through DataField and to contract members through DataMember, and each setter goes through the
' base SetFieldValue. Three serialization callbacks handle the five string fields. Just before
' writing, whitespace-only values become Nothing so the serializer omits them. After writing or
' reading, any Nothing becomes String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.IIX
    ''' <summary>
    ''' Object for table: <see cref="AccountTable">IIXAccount</see>
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="IIXAccount", [Namespace]:=Diamond.Common.Objects.SerializationNameSpace)>
    <DataTable("Connection_Company", "IIXAccount", "iixaccount_id", "iixaccount_id")>
    <DataFieldMissing("added_date")>
    Public Class Account
        Inherits InsTableObject

#Region " Declarations "

        ''' <summary>
        ''' This field maps to iixaccount_id, the key column also named in the DataTable attribute.
        ''' With EmitDefaultValue False, an unsaved account whose id is 0 leaves AccountId out of
        ''' serialized output.
        ''' </summary>
        <DataField("iixaccount_id")>
        <DataMember(Name:="AccountId", EmitDefaultValue:=False)>
        Protected m_AccountId As Integer

        <DataField("account_number")>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Protected m_AccountNumber As String

        <DataField("billing_code")>
        <DataMember(Name:="BillingCode", EmitDefaultValue:=False)>
        Protected m_BillingCode As String

        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        <DataField("lob_id")>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' Both attempt limits are plain Integers with no range check in this class; a value of 0
        ''' is the type default and is not serialized.
        ''' </summary>
        <DataField("maximum_connection_attempts")>
        <DataMember(Name:="MaximumConnectionAttempts", EmitDefaultValue:=False)>
        Protected m_MaximumConnectionAttempts As Integer

        <DataField("maximum_response_attempts")>
        <DataMember(Name:="MaximumResponseAttempts", EmitDefaultValue:=False)>
        Protected m_MaximumResponseAttempts As Integer

        <DataField("password")>
        <DataMember(Name:="Password", EmitDefaultValue:=False)>
        Protected m_Password As String

        ''' <summary>
        ''' The product type id is held as a Byte, so it must lie in 0 to 255; widening it means
        ''' changing the property type as well as this field.
        ''' </summary>
        <DataField("iixproducttype_id")>
        <DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)>
        Protected m_ProductTypeId As Byte

        <DataField("service_url")>
        <DataMember(Name:="ServiceURL", EmitDefaultValue:=False)>
        Protected m_ServiceURL As String

        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("thirdpartyenvironmenttype_id")>
        <DataMember(Name:="ThirdPartyEnvironmentTypeId", EmitDefaultValue:=False)>
        Protected m_ThirdPartyEnvironmentTypeId As Integer

        ''' <summary>
        ''' The transmission type id is also a Byte limited to 0 to 255, and a value of 0 is omitted
        ''' on serialization.
        ''' </summary>
        <DataField("iixtransmissiontype_id")>
        <DataMember(Name:="TransmissionTypeId", EmitDefaultValue:=False)>
        Protected m_TransmissionTypeId As Byte

        <DataField("username")>
        <DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Protected m_UserName As String

#End Region

#Region " Properties "

        Public Property AccountId As Integer
            Get
                Return Me.m_AccountId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_AccountId, value, "AccountId")
            End Set
        End Property

        Public Property AccountNumber As String
            Get
                Return Me.m_AccountNumber
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber")
            End Set
        End Property

        Public Property BillingCode As String
            Get
                Return Me.m_BillingCode
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Of String)(m_BillingCode, value, "BillingCode")
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property MaximumConnectionAttempts As Integer
            Get
                Return Me.m_MaximumConnectionAttempts
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_MaximumConnectionAttempts, value, "MaximumConnectionAttempts")
            End Set
        End Property

        Public Property MaximumResponseAttempts As Integer
            Get
                Return Me.m_MaximumResponseAttempts
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_MaximumResponseAttempts, value, "MaximumResponseAttempts")
            End Set
        End Property

        Public Property Password As String
            Get
                Return Me.m_Password
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Of String)(m_Password, value, "Password")
            End Set
        End Property

        Public Property ProductTypeId As Byte
            Get
                Return Me.m_ProductTypeId
            End Get
            Set(value As Byte)
                MyBase.SetFieldValue(Of Byte)(m_ProductTypeId, value, "ProductTypeId")
            End Set
        End Property

        Public Property ServiceURL As String
            Get
                Return Me.m_ServiceURL
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Of String)(m_ServiceURL, value, "ServiceURL")
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property ThirdPartyEnvironmentTypeId As Integer
            Get
                Return Me.m_ThirdPartyEnvironmentTypeId
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_ThirdPartyEnvironmentTypeId, value, "ThirdPartyEnvironmentTypeId")
            End Set
        End Property

        Public Property TransmissionTypeId As Byte
            Get
                Return Me.m_TransmissionTypeId
            End Get
            Set(value As Byte)
                MyBase.SetFieldValue(Of Byte)(m_TransmissionTypeId, value, "TransmissionTypeId")
            End Set
        End Property

        Public Property UserName As String
            Get
                Return Me.m_UserName
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Of String)(m_UserName, value, "UserName")
            End Set
        End Property

#End Region

#Region " Create "

        ''' <summary>
        ''' Shadows hides any inherited Create, so Account.Create returns an Account. It only
        ''' constructs the object and sets no fields, so the string fields start as Nothing until a
        ''' setter or a serialization callback fills them.
        ''' </summary>
        Public Shared Shadows Function Create() As Account
            Dim acct As New Account()
            Return acct
        End Function

#End Region

#Region " Events "

        ''' <summary>
        ''' This callback runs just before writing. Empty or whitespace-only strings become Nothing
        ''' so that, with EmitDefaultValue False, they are left out. Example: a BillingCode of three
        ''' spaces is set to Nothing, and no BillingCode member is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If (String.IsNullOrWhiteSpace(Me.m_AccountNumber)) Then
                Me.m_AccountNumber = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_BillingCode)) Then
                Me.m_BillingCode = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_Password)) Then
                Me.m_Password = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_ServiceURL)) Then
                Me.m_ServiceURL = Nothing
            End If
            If (String.IsNullOrWhiteSpace(Me.m_UserName)) Then
                Me.m_UserName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This callback runs after writing and turns the Nothing values back into String.Empty.
        ''' The original whitespace is not restored, so the three-space BillingCode from the example
        ''' above ends up as an empty string on this object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If (Me.m_AccountNumber Is Nothing) Then
                Me.m_AccountNumber = String.Empty
            End If
            If (Me.m_BillingCode Is Nothing) Then
                Me.m_BillingCode = String.Empty
            End If
            If (Me.m_Password Is Nothing) Then
                Me.m_Password = String.Empty
            End If
            If (Me.m_ServiceURL Is Nothing) Then
                Me.m_ServiceURL = String.Empty
            End If
            If (Me.m_UserName Is Nothing) Then
                Me.m_UserName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' This callback runs after reading. A string member absent from the input leaves its field
        ''' Nothing, and this turns it into String.Empty. Code using a deserialized account
        ''' therefore sees empty strings, not Nothing, in these five fields.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If (Me.m_AccountNumber Is Nothing) Then
                Me.m_AccountNumber = String.Empty
            End If
            If (Me.m_BillingCode Is Nothing) Then
                Me.m_BillingCode = String.Empty
            End If
            If (Me.m_Password Is Nothing) Then
                Me.m_Password = String.Empty
            End If
            If (Me.m_ServiceURL Is Nothing) Then
                Me.m_ServiceURL = String.Empty
            End If
            If (Me.m_UserName Is Nothing) Then
                Me.m_UserName = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
