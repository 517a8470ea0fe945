' Describes a body type in version data: its id, an AcordCode string, whether liability is
' allowed, and a matching claim body type id. LoadObjectSpecificFromDataRow accepts rows that lack
' the acord_code or is_liability_allowed columns and falls back to defaults for them, but it
' requires the id and claim columns.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BodyType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BodyTypeId")>
    Private m_BodyTypeId As Integer

    <DataMember(Name:="AcordCode")>
    Private m_AcordCode As String

    <DataMember(Name:="IsLiabilityAllowed")>
    Private m_IsLiabilityAllowed As Boolean

    ''' <summary>
    ''' With EmitDefaultValue False, this member is left out of serialized output when it is 0, and
    ''' a reader then leaves it at 0. Being Protected, it can also be set by subclasses.
    ''' </summary>
    <DataMember(Name:="ClaimBodyTypeId", EmitDefaultValue:=False)>
    Protected m_ClaimBodyTypeId As Integer
#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        BodyTypeId = CType(dr("bodytype_id"), Integer)

        ' Checking the table's columns first lets the same class load from queries that omit
        ' acord_code, giving an empty string instead of an ArgumentException.
        If dr.Table.Columns.Contains("acord_code") Then
            AcordCode = dr("acord_code").ToString
        Else
            AcordCode = String.Empty
        End If

        If dr.Table.Columns.Contains("is_liability_allowed") Then
            IsLiabilityAllowed = Convert.ToBoolean(dr("is_liability_allowed"))
        Else
            IsLiabilityAllowed = False
        End If

        ' There is no column check here, so every source query must include claimbodytype_id;
        ' Convert.ToInt32 throws on DBNull.
        ClaimBodyTypeId = Convert.ToInt32(dr("claimbodytype_id"))
    End Sub

#Region " Class Property Declarations "
    Public Property BodyTypeId() As Integer
        Get
            Return m_BodyTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BodyTypeId = Value
        End Set
    End Property

    Public Property AcordCode() As String
        Get
            Return m_AcordCode
        End Get
        Set(ByVal Value As String)
            m_AcordCode = Value
        End Set
    End Property

    Public Property IsLiabilityAllowed() As Boolean
        Get
            Return m_IsLiabilityAllowed
        End Get
        Set(ByVal Value As Boolean)
            m_IsLiabilityAllowed = Value
        End Set
    End Property

    Public Property ClaimBodyTypeId() As Integer
        Get
            Return m_ClaimBodyTypeId
        End Get
        Set(ByVal Value As Integer)
            m_ClaimBodyTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
