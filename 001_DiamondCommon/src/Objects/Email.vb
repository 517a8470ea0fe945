' Models one e-mail address record whose fields map to table columns through the DataTable and
' DataField attributes. Setters compare the new value with the stored one and, when it differs,
' pass the field, the value and the property name to the inherited SetFieldValue. Address trims
' its input first. A shared IsValid checks an address against a caller's regular expression or a
' built-in one, and the instance overloads feed it the current Address. Three serialization
' callbacks keep blank addresses out of the output and turn a missing address back into an empty
' string.
#Region "Imports"
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Reflection
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interests
Imports Diamond.Common.Objects.Policy
#End Region

Namespace Objects

#Region "Email"

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "Email", "email_id", New String() {"email_id"})> _
    Public Class Email
        Inherits InsPolicyDetailTableObject

#Region "Fields"

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        <DataField("nameaddresssource_id")>
        Protected m_NameAddressSourceId As NameAddressSource

        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        <DataField("email_address")>
        Protected m_Address As String = String.Empty

        <DataMember(Name:="TypeId", EmitDefaultValue:=False)> _
        <DataField("emailtype_id")>
        Protected m_TypeId As EMailType

        ''' <summary>
        ''' Unlike its neighbours this field has no DataField, so it maps to no column. The
        ''' TypeDescription property reads m_TypeId, not this field, so the field only holds the
        ''' description that existed when the constructor ran.
        ''' </summary>
        <DataMember(Name:="TypeDescription", EmitDefaultValue:=False)> _
        Protected m_TypeDescription As String = String.Empty

        <DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
        <DataField("email_id")>
        Protected m_EmailId As IdValue

        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        <DataField("unit_num")>
        Protected m_UnitNum As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        <DataField("packagepart_num")>
        Protected m_PackagePartNum As Integer

#End Region

#Region "Constructor"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Assigns the fields directly, so the address is not trimmed and SetFieldValue is not
        ''' called. The parameterless base constructor still runs implicitly.
        ''' </summary>
        Sub New(ByVal type As EMailType, ByVal address As String)
            m_TypeId = type
            m_Address = address
            m_TypeDescription = type.GetDescription
        End Sub

#End Region

#Region "Properties"

        Public Overrides ReadOnly Property IsEmpty As Boolean
            Get
                ' A whitespace-only address such as "   " counts as empty. Trim needs m_Address to
                ' be non-Nothing, which the serialization callbacks restore.
                If Address.Trim.Length = 0 Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the ID of the source which provided this name and/or address information.
        ''' </summary>
        Public Property NameAddressSourceId As NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As NameAddressSource)
                If Value <> m_NameAddressSourceId Then
                    SetFieldValue(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Email Address
        ''' </summary>
        Public Property Address() As String
            Get
                Return m_Address
            End Get
            Set(ByVal Value As String)
                'Trim spaces
                If Value IsNot Nothing AndAlso Not String.IsNullOrEmpty(Value) Then
                    Value = Value.Trim()
                End If
                'Set the field value
                If Value <> m_Address Then
                    SetFieldValue(m_Address, Value, "Address", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the type of the Email i.e. work/main, home
        ''' </summary>
        Public Property TypeId() As EMailType
            Get
                Return m_TypeId
            End Get
            Set(ByVal value As EMailType)
                If value <> m_TypeId Then
                    SetFieldValue(m_TypeId, value, "TypeId", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets the Email Type Description
        ''' </summary>
        Public ReadOnly Property TypeDescription() As String
            Get
                Return m_TypeId.GetDescription
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the Id of the Email information
        ''' </summary>
        Public Property EmailId() As IdValue
            Get
                If m_EmailId Is Nothing Then
                    m_EmailId = New IdValue
                End If
                Return m_EmailId
            End Get
            Set(ByVal value As IdValue)
                ' The field is created before the comparison so that the IdValue <> operator
                ' always gets an existing instance on its right side.
                If m_EmailId Is Nothing Then
                    m_EmailId = New IdValue
                End If

                If value <> m_EmailId Then
                    SetFieldValue(m_EmailId, value, "EmailId", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the unit number
        ''' </summary>
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                If value <> m_UnitNum Then
                    SetFieldValue(m_UnitNum, value, "UnitNum", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Package Part Number for Companies.
        ''' </summary>
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                ' Unlike the other setters, this one calls SetFieldValue on every assignment, even
                ' when the value has not changed.
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property


#End Region

#Region "Methods"

        Public Sub Clear()
            ' Goes through the Address setter, so the same change check and SetFieldValue call
            ' apply.
            Me.Address = String.Empty
        End Sub

        Public Function IsValid(pattern As String) As Boolean
            Return IsValid(Me.Address, pattern)
        End Function

        Public Function IsValid() As Boolean
            ' An empty pattern makes the shared overload use its built-in expression.
            Return IsValid(Me.Address, "")
        End Function

        ''' <summary>
        ''' Validates email address.
        ''' </summary>
        ''' <param name="address">email address to verify</param>
        ''' <returns>True or False</returns>
        Public Shared Function IsValid(address As String, pattern As String) As Boolean

            If address.SafeLength > 0 Then

                If pattern.SafeLength = 0 Then

                    'Snarfed from EmailAddressAttribute.IsValid
                    pattern = "^(([^<>()\[\]\\.,;:\s@""]+(\.[^<>()\[\]\\.,;:\s@""]+)*)|("".+""))@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}])|(([a-zA-Z\-0-9]+\.)+[a-zA-Z]{2,}))$"

                End If

                'Validate the address
                Return System.Text.RegularExpressions.Regex.Match(address, pattern).Success

            End If

            'Null or empty addresses are considered invalid
            Return False

        End Function


#End Region

#Region "Serialization Declarations"

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Setting the field to Nothing lets EmitDefaultValue:=False drop the member. As a
            ' result, a whitespace-only address such as "  " comes back as "" after serialization.
            If String.IsNullOrWhiteSpace(m_Address) Then
                m_Address = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the empty-string default once writing finishes, so IsEmpty and the Address
            ' getter can keep relying on a non-Nothing value.
            If m_Address Is Nothing Then
                m_Address = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An incoming stream that omitted Address leaves the field Nothing, so it is reset to
            ' empty here.
            If m_Address Is Nothing Then
                m_Address = String.Empty
            End If
        End Sub

#End Region

    End Class

#End Region

End Namespace
