' Groups the users assigned to a claim into named roles, each a User object serialized under its
' own DataMember name. Five roles are also registered in a Children collection that is built on
' first use and pairs each name with a getter and a setter lambda. Callers holding only that
' collection can therefore reach each adjuster by name. Unlike the table-backed claim objects,
' this class carries no DataTable or DataField attributes.
Imports System.Runtime.Serialization

Namespace Objects.Claims

    ''' <summary>
    ''' Stores the users of the claim
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimPersonnelData"),
     Serializable()>
    Public Class ClaimPersonnelData
        Inherits InsObject

        ''' <summary>
        ''' A role left as Nothing is omitted from the serialized output and comes back as Nothing,
        ''' not as an empty User.
        ''' </summary>
        <DataMember(Name:="Administrator", EmitDefaultValue:=False)>
        Protected m_Administrator As User
#Region "Public Properties"
        Public Property Administrator As User
            Get
                Return m_Administrator
            End Get
            Set(ByVal value As User)
                m_Administrator = value
            End Set
        End Property

        <DataMember(Name:="InsideAdjuster", EmitDefaultValue:=False)>
        Protected m_InsideAdjuster As User
        Public Property InsideAdjuster As User
            Get
                Return m_InsideAdjuster
            End Get
            Set(ByVal value As User)
                ' The role name passed here is the same string used in the Children registration
                ' below, so the two must change together.
                SetFieldValue(m_InsideAdjuster, value, "InsideAdjuster")
            End Set
        End Property

        <DataMember(Name:="OutsideAdjuster", EmitDefaultValue:=False)>
        Protected m_OutsideAdjuster As User
        Public Property OutsideAdjuster As User
            Get
                Return m_OutsideAdjuster
            End Get
            Set(ByVal value As User)
                SetFieldValue(m_OutsideAdjuster, value, "OutsideAdjuster")
            End Set
        End Property

        <DataMember(Name:="SubrogationAdjuster", EmitDefaultValue:=False)>
        Protected m_SubrogationAdjuster As User
        Public Property SubrogationAdjuster As User
            Get
                Return m_SubrogationAdjuster
            End Get
            Set(ByVal value As User)
                SetFieldValue(m_SubrogationAdjuster, value, "SubrogationAdjuster")
            End Set
        End Property

        <DataMember(Name:="SIUAdjuster", EmitDefaultValue:=False)>
        Protected m_SIUAdjuster As User
        Public Property SIUAdjuster As User
            Get
                Return m_SIUAdjuster
            End Get
            Set(ByVal value As User)
                SetFieldValue(m_SIUAdjuster, value, "SIUAdjuster")
            End Set
        End Property

        <DataMember(Name:="SalvageAdjuster", EmitDefaultValue:=False)>
        Protected m_SalvageAdjuster As User
        Public Property SalvageAdjuster As User
            Get
                Return m_SalvageAdjuster
            End Get
            Set(ByVal value As User)
                SetFieldValue(m_SalvageAdjuster, value, "SalvageAdjuster")
            End Set
        End Property
#End Region

#Region "Children"
        ''' <summary>
        ''' Kept out of serialization. After deserializing, the field is Nothing and the Children
        ''' getter rebuilds the collection on its first access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ClaimPersonnelData)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    ' Built once per instance on first read, on top of the base class's Children
                    ' passed to the constructor; later reads return the same collection.
                    m_Children = New Children(Of ClaimPersonnelData)(MyBase.Children)

                    ' Each entry takes a name, a getter and a setter. The setter lambdas assign
                    ' through the public properties, so changes made via Children also go through
                    ' SetFieldValue.
                    m_Children.Add(Of User)("InsideAdjuster",
                                            Function(x) x.InsideAdjuster,
                                            Sub(x, value) x.InsideAdjuster = value)
                    m_Children.Add(Of User)("OutsideAdjuster",
                                            Function(x) x.OutsideAdjuster,
                                            Sub(x, value) x.OutsideAdjuster = value)
                    m_Children.Add(Of User)("SubrogationAdjuster",
                                            Function(x) x.SubrogationAdjuster,
                                            Sub(x, value) x.SubrogationAdjuster = value)
                    m_Children.Add(Of User)("SIUAdjuster",
                                            Function(x) x.SIUAdjuster,
                                            Sub(x, value) x.SIUAdjuster = value)
                    m_Children.Add(Of User)("SalvageAdjuster",
                                            Function(x) x.SalvageAdjuster,
                                            Sub(x, value) x.SalvageAdjuster = value)
                End If
                Return m_Children
            End Get
        End Property
#End Region

    End Class
End Namespace
