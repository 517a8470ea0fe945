Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization


Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        Public Class ClaimConditionType
        Inherits GenericVersionObject

        <DataMember(Name:="ClaimConditionTypeId")> Private m_ClaimConditionTypeId As Int32
        <DataMember(Name:="ClaimConditionCategoryTypeId")> Private m_ClaimConditionCategoryTypeId As Int32
        <DataMember(Name:="IsOtherType")> Private m_IsOtherType As Boolean
        <DataMember(Name:="NationalAverageFee")> Private m_NationalAveraeFee As Decimal
        <DataMember(Name:="NationalAverageMedianFee")> Private m_NationalAverageMedianFee As Decimal
        <DataMember(Name:="NationalNumberRespondents")> Private m_NationalNumberRespndents As Integer
        <DataMember(Name:="Code")> Private m_Code As String

#Region "Public Constructors..."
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
            ClaimConditionTypeId = dr("claimconditiontype_id")
            ClaimConditionCategoryTypeId = dr("claimconditioncategorytype_id")
            IsOtherType = dr("is_other_type")
            NationalAverageFee = dr("national_average_fee")
            NationalAverageMedianFee = dr("national_average_median_fee")
            NationalNumberRespondents = dr("national_average_number_of_respondents")
            Code = dr("code")
        End Sub

#Region "Properties"

        Public Property ClaimConditionTypeId As Int32
            Get
                Return m_ClaimConditionTypeId
            End Get
            Set(ByVal value As Int32)
                m_ClaimConditionTypeId = value
            End Set
        End Property

        Public Property ClaimConditionCategoryTypeId As Int32
            Get
                Return m_ClaimConditionCategoryTypeId
            End Get
            Set(ByVal value As Int32)
                m_ClaimConditionCategoryTypeId = value
            End Set
        End Property

        Public Property IsOtherType As Boolean
            Get
                Return m_IsOtherType
            End Get
            Set(ByVal value As Boolean)
                m_IsOtherType = value
            End Set
        End Property

        Public Property NationalAverageFee As Decimal
            Get
                Return m_NationalAveraeFee
            End Get
            Set(ByVal value As Decimal)
                m_NationalAveraeFee = value
            End Set
        End Property

        Public Property NationalAverageMedianFee As Decimal
            Get
                Return m_NationalAverageMedianFee
            End Get
            Set(ByVal value As Decimal)
                m_NationalAverageMedianFee = value
            End Set
        End Property

        Public Property NationalNumberRespondents As Integer
            Get
                Return m_NationalNumberRespndents
            End Get
            Set(ByVal value As Integer)
                m_NationalNumberRespndents = value
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

#End Region

    End Class

End Namespace
