' Carries three parties linked to a claim's insured, each a ClaimEntity, and is serialized under
' the contract name ClaimInsuredData rather than the class name. The same three properties are
' also exposed by name through a Children collection built on first use, following the same
' pattern as ClaimPersonnelData.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimInsuredData"),
     Serializable()>
    Public Class InsuredData
        Inherits InsObject

        ''' <summary>
        ''' Any of the three entities left as Nothing is omitted from the serialized output and
        ''' reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="InsuredName1", EmitDefaultValue:=False)>
        Protected m_InsuredName1 As ClaimEntity
        Public Property InsuredName1 As ClaimEntity
            Get
                Return m_InsuredName1
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(m_InsuredName1, value, "InsuredName1")
            End Set
        End Property

        <DataMember(Name:="InsuredName2", EmitDefaultValue:=False)>
        Protected m_InsuredName2 As ClaimEntity
        Public Property InsuredName2 As ClaimEntity
            Get
                Return m_InsuredName2
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(m_InsuredName2, value, "InsuredName2")
            End Set
        End Property

        <DataMember(Name:="BillingName", EmitDefaultValue:=False)>
        Protected m_BillingName As ClaimEntity
        Public Property BillingName As ClaimEntity
            Get
                Return m_BillingName
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(m_BillingName, value, "BillingName")
            End Set
        End Property


#Region "Children"
        <NonSerialized()>
        Private m_Children As Children(Of InsuredData)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    ' Created once on first access and not serialized, so a deserialized instance
                    ' rebuilds it here. The names given to Add match the property names passed to
                    ' SetFieldValue above.
                    m_Children = New Children(Of InsuredData)(MyBase.Children)

                    m_Children.Add(Of ClaimEntity)("InsuredName1",
                                            Function(x) x.InsuredName1,
                                            Sub(x, value) x.InsuredName1 = value)
                    m_Children.Add(Of ClaimEntity)("InsuredName2",
                                            Function(x) x.InsuredName2,
                                            Sub(x, value) x.InsuredName2 = value)
                    ' Setting BillingName through Children runs the public setter, which goes
                    ' through SetFieldValue.
                    m_Children.Add(Of ClaimEntity)("BillingName",
                                            Function(x) x.BillingName,
                                            Sub(x, value) x.BillingName = value)

                End If
                Return m_Children
            End Get
        End Property
#End Region

    End Class
End Namespace
