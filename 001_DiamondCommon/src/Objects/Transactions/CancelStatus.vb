' Carries one policy's cancellation details as a data contract built on InsObject: policy, agency,
' company, state and line-of-business ids and names, insured name and contact text, the term and
' cancel dates, and the outstanding amount. Each public property reads its backing field directly
' and writes through the inherited SetFieldValue, passing its own property name. The three
' serialization hooks share seven of the name strings. OnSerializing turns blank ones into Nothing
' so EmitDefaultValue:=False leaves them out. OnSerialized and OnDeserialized then turn Nothing
' back into String.Empty, so callers see empty strings again.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Transactions

    ''' <summary>
    ''' Both DataContract and Serializable are applied, so the OnSerializing, OnSerialized and
    ''' OnDeserialized hooks below run under the data contract serializer and also under formatters
    ''' that rely on the Serializable attribute.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Serializable()>
    Public Class CancelStatus
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each field carries a DataField name and a DataMember name. With EmitDefaultValue:=False,
        ''' a PolicyId of 0 is left out of the serialized output, and because the member is then
        ''' absent it reads back as 0.
        ''' </summary>
        <DataField("policy_id"),
         DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' Writes go through the inherited SetFieldValue with the property name rather than
                ' assigning m_PolicyId directly. Every setter in the class follows this pattern,
                ' so new properties should use it too.
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        <DataField("agency_id"),
         DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("policy"),
         DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Private m_Policy As String = String.Empty
        Public Property Policy As String
            Get
                Return m_Policy
            End Get
            Set(value As String)
                SetFieldValue(m_Policy, value, "Policy", True)
            End Set
        End Property

        <DataField("agency_code"),
        DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Private m_AgencyCode As String = String.Empty
        Public Property AgencyCode As String
            Get
                Return m_AgencyCode
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property

        <DataField("agency_name"),
        DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
        Private m_AgencyName As String = String.Empty
        Public Property AgencyName As String
            Get
                Return m_AgencyName
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyName, value, "AgencyName", True)
            End Set
        End Property

        <DataField("company_name"),
        DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Private m_CompanyName As String = String.Empty
        Public Property CompanyName As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                SetFieldValue(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        <DataField("statename"),
        DataMember(Name:="StateName", EmitDefaultValue:=False)>
        Private m_StateName As String = String.Empty
        Public Property StateName As String
            Get
                Return m_StateName
            End Get
            Set(value As String)
                SetFieldValue(m_StateName, value, "StateName", True)
            End Set
        End Property

        <DataField("lobname"),
        DataMember(Name:="LOBName", EmitDefaultValue:=False)>
        Private m_LOBName As String = String.Empty
        Public Property LOBName As String
            Get
                Return m_LOBName
            End Get
            Set(value As String)
                SetFieldValue(m_LOBName, value, "LOBName", True)
            End Set
        End Property

        <DataField("insured_name"),
         DataMember(Name:="InsuredName", EmitDefaultValue:=False)>
        Private m_InsuredName As String = String.Empty
        Public Property InsuredName As String
            Get
                Return m_InsuredName
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredName, value, "InsuredName", True)
            End Set
        End Property

        <DataField("eff_date"),
         DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As Date
        Public Property EffectiveDate As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        <DataField("exp_date"),
         DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Private m_ExpirationDate As Date
        Public Property ExpirationDate As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        <DataField("cancel_date"),
         DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Private m_CancelDate As Date
        Public Property CancelDate As Date
            Get
                Return m_CancelDate
            End Get
            Set(value As Date)
                SetFieldValue(m_CancelDate, value, "CancelDate", True)
            End Set
        End Property

        <DataField("current_outstanding_amount"),
         DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)>
        Private m_CurrentOutstandingAmount As Decimal
        Public Property CurrentOutstandingAmount As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)
            End Set
        End Property

        <DataField("company_id"),
        DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataField("state_id"),
        DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataField("lob_id"),
        DataMember(Name:="LOBId", EmitDefaultValue:=False)>
        Private m_LOBId As Integer
        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId", True)
            End Set
        End Property

        <DataField("phone_num"),
        DataMember(Name:="InsuredPhone", EmitDefaultValue:=False)>
        Private m_InsuredPhone As String = String.Empty
        Public Property InsuredPhone As String
            Get
                Return m_InsuredPhone
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredPhone, value, "InsuredPhone", True)
            End Set
        End Property

        <DataField("email_address"),
        DataMember(Name:="InsuredEMailAddress", EmitDefaultValue:=False)>
        Private m_InsuredEMailAddress As String = String.Empty
        Public Property InsuredEMailAddress As String
            Get
                Return m_InsuredEMailAddress
            End Get
            Set(value As String)
                SetFieldValue(m_InsuredEMailAddress, value, "InsuredEMailAddress", True)
            End Set
        End Property


        'Serialization does not properly handle zero-length strings.
        'So we need to instead use Nothing when possible.
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before writing and changes the live object itself. For example, an
            ' m_Policy of "" or "   " becomes Nothing here, so EmitDefaultValue:=False drops the
            ' Policy member from the output.
            If String.IsNullOrWhiteSpace(m_Policy) Then
                m_Policy = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyName) Then
                m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CompanyName) Then
                m_CompanyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StateName) Then
                m_StateName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LOBName) Then
                m_LOBName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_InsuredName) Then
                m_InsuredName = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing finishes and undoes the Nothing values set in
            ' OnSerializingMethod. Continuing the example, a Policy of "   " comes back as
            ' String.Empty, not as the original spaces. If serialization throws part way, this
            ' hook is not reached and the fields stay Nothing.
            If m_Policy Is Nothing Then
                m_Policy = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
            If m_LOBName Is Nothing Then
                m_LOBName = String.Empty
            End If
            If m_InsuredName Is Nothing Then
                m_InsuredName = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs once all members have been read. Any of the seven strings omitted on the wire
            ' is still Nothing, because the String.Empty initializers were not applied, so each is
            ' reset to String.Empty here.
            If m_Policy Is Nothing Then
                m_Policy = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If
            If m_StateName Is Nothing Then
                m_StateName = String.Empty
            End If
            If m_LOBName Is Nothing Then
                m_LOBName = String.Empty
            End If
            If m_InsuredName Is Nothing Then
                m_InsuredName = String.Empty
            End If

        End Sub

    End Class

End Namespace
