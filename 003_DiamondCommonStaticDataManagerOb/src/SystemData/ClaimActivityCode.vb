' Wraps one claim activity code row as a serializable object: the base fields plus the integer id
' from claimactivitycode_id.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ClaimActivityCode
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' This constructor loads from the view's underlying row, so a Nothing view throws
        ''' NullReferenceException first.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only the id is read. A missing column throws ArgumentException, and a DBNull value
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimActivityCodeId = dr("claimactivitycode_id")
        End Sub

        <DataMember(Name:="ClaimActivityCodeId")> _
        Private m_ClaimActivityCodeId As Integer
        ''' <summary>
        ''' get/set the claimactivitycode id
        ''' </summary>
        Public Property ClaimActivityCodeId() As Integer
            Get
                Return m_ClaimActivityCodeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimActivityCodeId = Value
            End Set
        End Property

    End Class
End Namespace
