' Carries a claim's litigation record together with the defense, plaintiff and other firm and
' attorney attached to it, as one serializable object derived from InsObject. Each of the seven
' values sits in a protected field marked as a data member. Reads come straight from the field,
' and writes go through the inherited SetFieldValue. The Children property exposes the same seven
' values by name, with a getter and a setter lambda for each, added on top of the base class's own
' children. A field left as Nothing is not written out, because every data member sets
' EmitDefaultValue to False.
Imports System.Runtime.Serialization

#Region "Client Objects"
Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="ClaimLitigationData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Claimant.Litigation))>
    Public Class ClaimLitigationData
        Inherits InsObject
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The firm and attorney fields below follow the same pattern: EmitDefaultValue False drops
        ''' a Nothing reference from the output, so a reader gets Nothing back for any party that
        ''' was never set.
        ''' </summary>
        <DataMember(Name:="Litigation", EmitDefaultValue:=False)>
        Protected m_Litigation As Claimant.Litigation
        Public Property Litigation() As Claimant.Litigation
            Get
                Return m_Litigation
            End Get
            Set(value As Claimant.Litigation)
                ' Writes are routed through the inherited SetFieldValue with the property's name,
                ' and code inside the class that assigns the field directly skips that call.
                SetFieldValue(m_Litigation, value, NameOf(Litigation))
            End Set
        End Property

        <DataMember(Name:="DefenseFirm", EmitDefaultValue:=False)>
        Protected m_DefenseFirm As Claimant.Firm
        Public Property DefenseFirm() As Claimant.Firm
            Get
                Return m_DefenseFirm
            End Get
            Set(value As Claimant.Firm)
                SetFieldValue(m_DefenseFirm, value, NameOf(DefenseFirm))
            End Set
        End Property

        <DataMember(Name:="DefenseAttorney", EmitDefaultValue:=False)>
        Protected m_DefenseAttorney As Claimant.Attorney
        Public Property DefenseAttorney() As Claimant.Attorney
            Get
                Return m_DefenseAttorney
            End Get
            Set(value As Claimant.Attorney)
                SetFieldValue(m_DefenseAttorney, value, NameOf(DefenseAttorney))
            End Set
        End Property

        <DataMember(Name:="PlaintiffFirm", EmitDefaultValue:=False)>
        Protected m_PlaintiffFirm As Claimant.Firm
        Public Property PlaintiffFirm() As Claimant.Firm
            Get
                Return m_PlaintiffFirm
            End Get
            Set(value As Claimant.Firm)
                SetFieldValue(m_PlaintiffFirm, value, NameOf(PlaintiffFirm))
            End Set
        End Property

        <DataMember(Name:="PlaintiffAttorney", EmitDefaultValue:=False)>
        Protected m_PlaintiffAttorney As Claimant.Attorney
        Public Property PlaintiffAttorney() As Claimant.Attorney
            Get
                Return m_PlaintiffAttorney
            End Get
            Set(value As Claimant.Attorney)
                SetFieldValue(m_PlaintiffAttorney, value, NameOf(PlaintiffAttorney))
            End Set
        End Property

        <DataMember(Name:="OtherFirm", EmitDefaultValue:=False)>
        Protected m_OtherFirm As Claimant.Firm
        Public Property OtherFirm() As Claimant.Firm
            Get
                Return m_OtherFirm
            End Get
            Set(value As Claimant.Firm)
                SetFieldValue(m_OtherFirm, value, NameOf(OtherFirm))
            End Set
        End Property

        <DataMember(Name:="OtherAttorney", EmitDefaultValue:=False)>
        Protected m_OtherAttorney As Claimant.Attorney
        Public Property OtherAttorney() As Claimant.Attorney
            Get
                Return m_OtherAttorney
            End Get
            Set(value As Claimant.Attorney)
                SetFieldValue(m_OtherAttorney, value, NameOf(OtherAttorney))
            End Set
        End Property

        ''' <summary>
        ''' This field is kept out of both binary and data contract serialization, so a deserialized
        ''' instance starts with Nothing here and builds the list again on first read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ClaimLitigationData)
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The list is built once, on first read, and reused afterwards; it is constructed
                ' from MyBase.Children, so it carries the base class's entries as well as the
                ' seven added here.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClaimLitigationData)(MyBase.Children)
                    ' Each entry pairs a name with lambdas that go through the public properties,
                    ' so a value set through Children also passes through SetFieldValue.
                    m_Children.Add(NameOf(Litigation), Function(x) x.Litigation, Sub(x, y) x.Litigation = y)
                    m_Children.Add(NameOf(DefenseFirm), Function(x) x.DefenseFirm, Sub(x, y) x.DefenseFirm = y)
                    m_Children.Add(NameOf(DefenseAttorney), Function(x) x.DefenseAttorney, Sub(x, y) x.DefenseAttorney = y)
                    m_Children.Add(NameOf(PlaintiffFirm), Function(x) x.PlaintiffFirm, Sub(x, y) x.PlaintiffFirm = y)
                    m_Children.Add(NameOf(PlaintiffAttorney), Function(x) x.PlaintiffAttorney, Sub(x, y) x.PlaintiffAttorney = y)
                    m_Children.Add(NameOf(OtherFirm), Function(x) x.OtherFirm, Sub(x, y) x.OtherFirm = y)
                    m_Children.Add(NameOf(OtherAttorney), Function(x) x.OtherAttorney, Sub(x, y) x.OtherAttorney = y)
                End If
                Return m_Children
            End Get
        End Property


    End Class 'ClaimLitigationData

End Namespace
#End Region
