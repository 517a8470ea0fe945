' Describes a driver or applicant tied to a claim, adding driver and applicant numbers, an
' exclusion type id and a relationship to the applicant. These sit on top of the name, address,
' phones and emails inherited from LegacyEntity. The serialized form carries the base contract's
' members as well as these four.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Objects.Claims
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyDriverApplicant")>
    Public Class LegacyDriverApplicant
        Inherits LegacyEntity

        ''' <summary>
        ''' DriverNum
        ''' </summary>
        <DataMember(Name:="DriverNum")>
        Protected m_DriverNum As Integer
        ''' <summary>
        ''' DriverNum and ApplicantNum are plain numbers, and nothing here checks that either one is
        ''' set.
        ''' </summary>
        Public Property DriverNum() As Integer
            Get
                Return m_DriverNum
            End Get
            Set(ByVal value As Integer)
                m_DriverNum = value
            End Set
        End Property

        ''' <summary>
        ''' Applicant Num
        ''' </summary>
        <DataMember(Name:="ApplicantNum")>
        Protected m_ApplicantNum As Integer
        Public Property ApplicantNum() As Integer
            Get
                Return m_ApplicantNum
            End Get
            Set(ByVal value As Integer)
                m_ApplicantNum = value
            End Set
        End Property

        ''' <summary>
        ''' Driver exclude type id
        ''' </summary>
        <DataMember(Name:="DriverExcludeTypeId")>
        Protected m_DriverExcludeTypeId As Integer
        ''' <summary>
        ''' DriverExcludeTypeId is a raw Integer, while RelationshipTypeId uses the RelationshipType
        ''' enum. Both default to 0 and are always written, since no member here sets
        ''' EmitDefaultValue.
        ''' </summary>
        Public Property DriverExcludeTypeId() As Integer
            Get
                Return m_DriverExcludeTypeId
            End Get
            Set(ByVal value As Integer)
                m_DriverExcludeTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Driver relationship to Applicant
        ''' </summary>
        <DataMember(Name:="RelationshipTypeId")>
        Protected m_RelationshipTypeId As RelationshipType
        Public Property RelationshipTypeId() As RelationshipType
            Get
                Return m_RelationshipTypeId
            End Get
            Set(ByVal value As RelationshipType)
                m_RelationshipTypeId = value
            End Set
        End Property

    End Class
End Namespace
