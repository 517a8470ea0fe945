Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Wraps an integer id for a versioned lookup entry built on GenericVersionObject. A DataRow or
    ''' DataRowView goes to the base constructor, and the override reads
    ''' "miscellaneousliabilitytype_id" into the property. Serialization carries only the backing
    ''' field.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MiscellaneousLiabilityType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' Only this field is serialized, under "MiscellaneousLiabilityTypeId".
        ''' </summary>
        <DataMember(Name:="MiscellaneousLiabilityTypeId")> Private m_MiscellaneousLiabilityTypeId As Integer

#End Region

#Region "Constructors"


        ''' <summary>
        ''' Leaves the id at its default of 0, since nothing here sets it.
        ''' </summary>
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
        ''' The column must exist and hold a value; DBNull makes CInt throw InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' The value goes through the property setter, which stores it unchanged, so 0 or
            ' negative ids from the table pass straight through.
            Me.MiscellaneousLiabilityTypeId = CInt(dr("miscellaneousliabilitytype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MiscellaneousLiabilityTypeId() As Integer
            Get
                Return m_MiscellaneousLiabilityTypeId
            End Get
            Set
                m_MiscellaneousLiabilityTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
