Option Explicit On 
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record for a transaction reason. It holds its ids, default remark, status flag,
    ''' NCCICode, effective date message and a day count, and all nine values travel under the
    ''' DataMember names below.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransactionReason

        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer skips constructors when deserializing, so setup added here
            ' never runs for received objects.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRowView object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="drv">A System.Data.DataRowView representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRow object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Load from DataRow is specific to the TransactionReason.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.        
            Me.TransReasonId = CType(dr("transreason_id"), Integer)
            ' Columns are read in order and the first failure throws. Properties assigned before
            ' it keep their new values, so a failed load leaves the object partly filled.
            Me.TransTypeId = CType(dr("transtype_id"), Integer)
            Me.TransReasonCategoryId = CType(dr("transreasoncategory_id"), Integer)
            ' ToString turns a NULL default_remark into an empty string. The same holds for
            ' ncci_code and transaction_effective_date_message below.
            Me.DefaultRemark = dr("default_remark").ToString
            ' CType to Boolean throws on NULL. A numeric column converts with 0 as False and any
            ' other value as True, so 2 becomes True.
            Me.Status = CType(dr("status"), Boolean)
            Me.NCCICode = dr("ncci_code").ToString
            Me.DisableRemark = CType(dr("disable_remark"), Boolean)
            Me.TransactionEffDateMessage = dr("transaction_effective_date_message").ToString
            ' Convert.ToInt32 accepts any numeric column type but rounds fractions to even, so 2.5
            ' gives 2 and 3.5 gives 4. It throws on NULL or on values beyond the Int32 range.
            Me.NumberOfDays = Convert.ToInt32(dr("number_of_days"))
        End Sub

#End Region 'Constructors

#Region " Properties "

        <DataMember(Name:="TransReasonId")> _
        Private m_TransReasonId As Integer

        Public Property TransReasonId() As Integer
            Get
                Return Me.m_TransReasonId
            End Get
            Set(value As Integer)
                Me.m_TransReasonId = value
            End Set
        End Property

        <DataMember(Name:="TransTypeId")> _
        Private m_TransTypeId As Integer

        Public Property TransTypeId() As Integer
            Get
                Return Me.m_TransTypeId
            End Get
            Set(value As Integer)
                Me.m_TransTypeId = value
            End Set
        End Property

        <DataMember(Name:="TransReasonCategoryId")> _
        Private m_TransReasonCategoryId As Integer

        Public Property TransReasonCategoryId() As Integer
            Get
                Return Me.m_TransReasonCategoryId
            End Get
            Set(value As Integer)
                Me.m_TransReasonCategoryId = value
            End Set
        End Property

        <DataMember(Name:="DefaultRemark")> _
        Private m_DefaultRemark As String

        Public Property DefaultRemark() As String
            Get
                Return Me.m_DefaultRemark
            End Get
            Set(value As String)
                Me.m_DefaultRemark = value
            End Set
        End Property

        ''' <summary>
        ''' When incoming data omits a member, DataContractSerializer leaves the field at its
        ''' default, which is False here.
        ''' </summary>
        <DataMember(Name:="Status")> _
        Private m_Status As Boolean

        Public Property Status() As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(value As Boolean)
                Me.m_Status = value
            End Set
        End Property

        <DataMember(Name:="NCCICode")> _
        Private m_NCCICode As String

        Public Property NCCICode() As String
            Get
                Return Me.m_NCCICode
            End Get
            Set(value As String)
                Me.m_NCCICode = value
            End Set
        End Property

        <DataMember(Name:="DisableRemark")> _
        Private m_DisableRemark As Boolean

        Public Property DisableRemark() As Boolean
            Get
                Return Me.m_DisableRemark
            End Get
            Set(value As Boolean)
                Me.m_DisableRemark = value
            End Set
        End Property

        <DataMember(Name:="TransactionEffDateMessage")> _
        Private m_TransactionEffDateMessage As String

        Public Property TransactionEffDateMessage() As String
            Get
                Return Me.m_TransactionEffDateMessage
            End Get
            Set(value As String)
                Me.m_TransactionEffDateMessage = value
            End Set
        End Property


        <DataMember(Name:="NumberOfDays")> _
        Private m_NumberOfDays As Integer

        Public Property NumberOfDays() As Integer
            Get
                Return Me.m_NumberOfDays
            End Get
            Set(value As Integer)
                Me.m_NumberOfDays = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TransactionReason
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
