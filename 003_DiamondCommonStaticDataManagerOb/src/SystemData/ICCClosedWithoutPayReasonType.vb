' Holds one ICC closed-without-pay reason row. The constructors give the row to the base class,
' and the override reads the Integer id and sets Description from dscr.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ICCClosedWithoutPayReasonType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The contract name matches the property name, so clients and code both use
        ''' ICCClosedWithoutPayReasonTypeId.
        ''' </summary>
        <DataMember(Name:="ICCClosedWithoutPayReasonTypeId")> _
        Private m_ICCClosedWithoutPayReasonTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' DBNull or non-numeric content throws InvalidCastException in the implicit Integer
            ' conversion.
            ICCClosedWithoutPayReasonTypeId = dr("iccclosedwithoutpayreasontype_id")
            ' Description is set here from dscr with no ToString step, so a DBNull dscr goes
            ' through the implicit conversion to Description's declared type.
            Description = dr("dscr")
        End Sub

        Public Property ICCClosedWithoutPayReasonTypeId() As Integer
            Get
                Return m_ICCClosedWithoutPayReasonTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ICCClosedWithoutPayReasonTypeId = Value
            End Set
        End Property

    End Class

End Namespace
