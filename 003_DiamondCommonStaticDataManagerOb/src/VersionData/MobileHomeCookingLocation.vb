Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Stores the integer id of a versioned lookup entry derived from GenericVersionObject. The
    ''' DataRow and DataRowView constructors forward to the base, and the override converts the
    ''' "mobilehomecookinglocation_id" column to Integer. The field carries the value across
    ''' serialization.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeCookingLocation
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' Serialized under "MobileHomeCookingLocationId"; left at 0 by the parameterless
        ''' constructor.
        ''' </summary>
        <DataMember(Name:="MobileHomeCookingLocationId")> Private m_MobileHomeCookingLocationId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        ''' <summary>
        ''' Forwards the view unchanged, and this class does nothing extra with it.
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
        ''' Throws if "mobilehomecookinglocation_id" is missing or DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' CInt turns a numeric string such as "15" into 15, while text that is not a number
            ' throws InvalidCastException.
            Me.MobileHomeCookingLocationId = CInt(dr("mobilehomecookinglocation_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MobileHomeCookingLocationId() As Integer
            Get
                Return m_MobileHomeCookingLocationId
            End Get
            Set
                m_MobileHomeCookingLocationId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
