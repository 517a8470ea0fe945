' Holds one AccidentsViolationsType row as a data-contract object. The DataRow and DataRowView
' constructors give the row to GenericVersionObject. LoadObjectSpecificFromDataRow fills the ids,
' codes and flags from it and also sets TableOrder, which this class does not declare. Every
' column read here except acord_code is required, so any query feeding this type must select all
' of them.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AccidentsViolationsType
        Inherits GenericVersionObject

#Region "Private Variables"
        ''' <summary>
        ''' The DataMember Names fix the serialized element names independently of the private
        ''' fields, so these Names must stay stable for data already written.
        ''' </summary>
        <DataMember(Name:="AccidentsViolationsTypeId")> Private m_AccidentsViolationsTypeId As Integer
        <DataMember(Name:="AccidentsViolationsCategoryId")> Private m_AccidentsViolationsCategoryId As Integer
        <DataMember(Name:="Code")> Private m_Code As String
        <DataMember(Name:="DMVCode")> Private m_DMVCode As String
        <DataMember(Name:="UploadDescription")> Private m_UploadDescription As String
        <DataMember(Name:="AccidentSurchargeTypeId")> Private m_AccidentSurchargeTypeId As Integer
        <DataMember(Name:="ViolationConvictionTypeId")> Private m_ViolationConvictionTypeId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
        <DataMember(Name:="NonChargeable")> Private m_NonChargeable As Boolean
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' The integer ids below use implicit conversion from Object, which throws
        ''' InvalidCastException on DBNull. The string columns use ToString, which turns DBNull into
        ''' String.Empty. For example, a null dmvcode gives DMVCode = "", but a null
        ''' accidentsurchargetype_id fails the whole load.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            AccidentsViolationsTypeId = dr("accidentsviolationstype_id")
            AccidentsViolationsCategoryId = dr("accidentsviolationscategory_id")
            Code = dr("code").ToString
            DMVCode = dr("dmvcode").ToString
            UploadDescription = dr("upload_dscr").ToString
            AccidentSurchargeTypeId = dr("accidentsurchargetype_id")
            ViolationConvictionTypeId = dr("violationconvictiontype_id")
            ' Convert.ToInt32 accepts any numeric type or numeric string. For example, a decimal
            ' 3.0 or the string "3" both give 3, while DBNull throws.
            TableOrder = Convert.ToInt32(dr("table_order"))
            ' Convert.ToBoolean gives False for a numeric 0 and True for any other number, and it
            ' parses the strings "True" and "False". The string "1" throws FormatException, and
            ' DBNull throws InvalidCastException.
            NonChargeable = Convert.ToBoolean(dr("non_chargeable"))
            ' acord_code is the only optional column here. When it is absent, AcordCode becomes
            ' String.Empty rather than staying Nothing.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = dr("acord_code").ToString
            Else
                AcordCode = String.Empty
            End If
        End Sub

        Public Property AccidentsViolationsTypeId() As Integer
            Get
                Return m_AccidentsViolationsTypeId
            End Get
            Set(ByVal value As Integer)
                m_AccidentsViolationsTypeId = value
            End Set
        End Property

        Public Property AccidentsViolationsCategoryId() As Integer
            Get
                Return m_AccidentsViolationsCategoryId
            End Get
            Set(ByVal value As Integer)
                m_AccidentsViolationsCategoryId = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property DMVCode() As String
            Get
                Return m_DMVCode
            End Get
            Set(ByVal value As String)
                m_DMVCode = value
            End Set
        End Property

        Public Property UploadDescription() As String
            Get
                Return m_UploadDescription
            End Get
            Set(ByVal value As String)
                m_UploadDescription = value
            End Set
        End Property

        Public Property AccidentSurchargeTypeId() As Integer
            Get
                Return m_AccidentSurchargeTypeId
            End Get
            Set(ByVal value As Integer)
                m_AccidentSurchargeTypeId = value
            End Set
        End Property

        Public Property ViolationConvictionTypeId() As Integer
            Get
                Return m_ViolationConvictionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ViolationConvictionTypeId = value
            End Set
        End Property
        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property

        Public Property NonChargeable() As Boolean
            Get
                Return m_NonChargeable
            End Get
            Set(ByVal value As Boolean)
                m_NonChargeable = value
            End Set
        End Property
    End Class
End Namespace
