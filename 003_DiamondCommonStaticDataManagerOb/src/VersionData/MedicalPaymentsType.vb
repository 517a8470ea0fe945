' Holds a medical payments type as a serializable version object with a single integer id.
' Row-based construction passes the row to GenericVersionObject, and the override reads the id
' column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MedicalPaymentsType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MedicalPaymentsTypeId")> Private m_MedicalPaymentsTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Sets the id through its plain property. A missing medicalpaymentstype_id column or a
        ''' DBNull value throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MedicalPaymentsTypeId = CInt(dr("medicalpaymentstype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MedicalPaymentsTypeId() As Integer
            Get
                Return m_MedicalPaymentsTypeId
            End Get
            Set
                m_MedicalPaymentsTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
