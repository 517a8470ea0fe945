' Represents one medical bill service type lookup row: an integer id read from the row plus Dscr,
' a copy of the inherited Description, both serialized through the data contract. Dscr is filled
' only during the row load, so an object built with the parameterless constructor starts with Dscr
' as Nothing.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicalBillServiceType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MedicalBillServiceTypeId")> _
        Private m_MedicalBillServiceTypeId As Integer


        ''' <summary>
        ''' Serialized under the lowercase contract name dscr, as its own member separate from the
        ''' inherited Description.
        ''' </summary>
        <DataMemberAttribute(Name:="dscr")> _
        Private m_Dscr As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only the id is read from the row. Dscr takes the base description, and a DBNull id
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            MedicalBillServiceTypeId = CType(dr("medicalbillservicetype_id"), Integer)
            ' The copy is taken once, here. Nothing in this class refreshes Dscr when Description
            ' changes later.
            Dscr = Description

        End Sub

        Public Property MedicalBillServiceTypeId() As Integer
            Get
                Return m_MedicalBillServiceTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicalBillServiceTypeId = value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

    End Class
End Namespace
