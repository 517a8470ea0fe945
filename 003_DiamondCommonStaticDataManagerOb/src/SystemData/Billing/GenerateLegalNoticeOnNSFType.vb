' Turns one lookup row into a serializable object whose only own value is an enum id from the
' generatelegalnoticeonnsftype_id column; both row constructors pass the row to the base class.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing

Namespace SystemData.Billing
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class GenerateLegalNoticeOnNSFType
        Inherits GenericDescriptionSystemObject

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub  ' New

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub


        ''' <summary>
        ''' The row's Object value converts to the enum on assignment, so a DBNull value throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            GenerateLegalNoticeOnNSFTypeId = dr("generatelegalnoticeonnsftype_id")
        End Sub 'LoadObjectSpecificFromDataRow


        ''' <summary>
        ''' The enum type is fully qualified because, inside this class, the bare name would resolve
        ''' to the class itself.
        ''' </summary>
        <DataMember(Name:="GenerateLegalNoticeOnNSFTypeId")> _
        Private m_GenerateLegalNoticeOnNSFTypeId As Diamond.Common.Enums.Billing.GenerateLegalNoticeOnNSFType
        Public Property GenerateLegalNoticeOnNSFTypeId() As Diamond.Common.Enums.Billing.GenerateLegalNoticeOnNSFType
            Get
                Return m_GenerateLegalNoticeOnNSFTypeId
            End Get
            Set(ByVal Value As Diamond.Common.Enums.Billing.GenerateLegalNoticeOnNSFType)
                m_GenerateLegalNoticeOnNSFTypeId = Value
            End Set
        End Property


    End Class
End Namespace
