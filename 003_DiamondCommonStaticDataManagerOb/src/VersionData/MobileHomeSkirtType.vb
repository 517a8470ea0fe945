Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Represents one versioned lookup entry as an integer id on top of GenericVersionObject.
    ''' Construction hands rows to the base, and the override copies "mobilehomeskirttype_id" into
    ''' the property. The private field is what serialization writes.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeSkirtType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' Serialized by field under "MobileHomeSkirtTypeId"; defaults to 0 when not loaded.
        ''' </summary>
        <DataMember(Name:="MobileHomeSkirtTypeId")> Private m_MobileHomeSkirtTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Passes the row to the base constructor unchanged.
        ''' </summary>
        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Throws if "mobilehomeskirttype_id" is missing or DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' A Double value such as 4.0 converts to 4, and 4.5 rounds to the even 4 rather than
            ' 5.
            Me.MobileHomeSkirtTypeId = CInt(dr("mobilehomeskirttype_id"))
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' No range or zero check is made on assignment.
        ''' </summary>
        Public Property MobileHomeSkirtTypeId() As Integer
            Get
                Return m_MobileHomeSkirtTypeId
            End Get
            Set
                m_MobileHomeSkirtTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
