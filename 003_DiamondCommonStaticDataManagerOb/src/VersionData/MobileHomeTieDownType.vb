Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Keeps the integer id of a versioned lookup entry derived from GenericVersionObject. Rows
    ''' flow into the base through the DataRow and DataRowView constructors, and the override fills
    ''' the id from its column. The field serializes under the contract name.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeTieDownType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' Serialized by field under "MobileHomeTieDownTypeId"; defaults to 0 when not loaded.
        ''' </summary>
        <DataMember(Name:="MobileHomeTieDownTypeId")> Private m_MobileHomeTieDownTypeId As Integer

#End Region

#Region "Constructors"


        ''' <summary>
        ''' Produces an instance whose id stays 0 until the property is set.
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
        ''' Throws if "mobilehometiedowntype_id" is missing or DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' CInt converts a string column value like "9" to 9, while non-numeric text such as
            ' "abc" throws InvalidCastException.
            Me.MobileHomeTieDownTypeId = CInt(dr("mobilehometiedowntype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MobileHomeTieDownTypeId() As Integer
            Get
                Return m_MobileHomeTieDownTypeId
            End Get
            Set
                m_MobileHomeTieDownTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
