' Holds one claim personnel record for the resolver's non-static support: an integer id, display
' and sort names, and a business phone with its extension kept as two separate strings. Each field
' carries a DataField column name and a DataMember wire name. The properties are plain get and set
' with no checks, so the strings stay Nothing and the id stays 0 until assigned.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager.Resolver.Objects.NonStaticSupport
    Public Class ClaimPersonnel
        Inherits Common.Objects.InsObject

#Region "Constructor"

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Class Members"

        ''' <summary>
        ''' Column claimpersonnel_id; it stays 0 until a value is set.
        ''' </summary>
        <Common.Attributes.DataField("claimpersonnel_id"), Runtime.Serialization.DataMember(Name:="ClaimPersonnelId")> _
        Private m_ClaimPersonnelId As Integer
        <Common.Attributes.DataField("display_name"), Runtime.Serialization.DataMember(Name:="DisplayName")> _
        Private m_DisplayName As String
        ''' <summary>
        ''' SortName and DisplayName are independent values; neither property derives one from the
        ''' other.
        ''' </summary>
        <Common.Attributes.DataField("sort_name"), Runtime.Serialization.DataMember(Name:="SortName")> _
        Private m_SortName As String
        ''' <summary>
        ''' Phone number and extension come from two columns, and nothing here joins them.
        ''' </summary>
        <Common.Attributes.DataField("business_phone"), Runtime.Serialization.DataMember(Name:="BusinessPhone")> _
        Private m_BusinessPhone As String
        <Common.Attributes.DataField("business_phone_ext"), Runtime.Serialization.DataMember(Name:="BusinessPhoneExt")> _
        Private m_BusinessPhoneExt As String

#End Region

#Region "Class Properties"

        Public Property ClaimPersonnelId() As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPersonnelId = value
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                m_DisplayName = value
            End Set
        End Property

        Public Property SortName() As String
            Get
                Return m_SortName
            End Get
            Set(ByVal value As String)
                m_SortName = value
            End Set
        End Property
        Public Property BusinessPhone() As String
            Get
                Return m_BusinessPhone
            End Get
            Set(ByVal value As String)
                m_BusinessPhone = value
            End Set
        End Property

        Public Property BusinessPhoneExt() As String
            Get
                Return m_BusinessPhoneExt
            End Get
            Set(ByVal value As String)
                m_BusinessPhoneExt = value
            End Set
        End Property
#End Region
    End Class
End Namespace
