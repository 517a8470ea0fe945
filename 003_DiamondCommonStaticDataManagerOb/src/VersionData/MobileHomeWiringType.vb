Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Stores one integer id for a versioned lookup entry built on GenericVersionObject. A DataRow
    ''' or DataRowView is handed to the base constructor, and the override converts
    ''' "mobilehomewiringtype_id" into the property. The backing field carries the value through
    ''' data-contract serialization.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeWiringType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' Serialized by field under "MobileHomeWiringTypeId"; defaults to 0 when not loaded.
        ''' </summary>
        <DataMember(Name:="MobileHomeWiringTypeId")> Private m_MobileHomeWiringTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        ''' <summary>
        ''' Forwards the view to the base constructor, with no extra work here.
        ''' </summary>
        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Throws if "mobilehomewiringtype_id" is missing or DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MobileHomeWiringTypeId = CInt(dr("mobilehomewiringtype_id"))
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Get and set touch only the backing field, and the setter stores negative or zero ids
        ''' unchanged.
        ''' </summary>
        Public Property MobileHomeWiringTypeId() As Integer
            Get
                Return m_MobileHomeWiringTypeId
            End Get
            Set
                m_MobileHomeWiringTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
