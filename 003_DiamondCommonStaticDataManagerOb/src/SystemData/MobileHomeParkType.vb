' Represents one mobile home park type lookup row, adding the mobilehomeparktype_id column to the
' inherited description fields. The row constructors pass the row to the base, and the load
' override reads the id.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MobileHomeParkType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Stays 0 on an object built with the parameterless constructor.
        ''' </summary>
        <DataMemberAttribute(Name:="MobileHomeParkTypeId")> _
        Private m_MobileHomeParkTypeId As Integer

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The id must be present and non-null. DBNull throws InvalidCastException, and a value
            ' beyond the Integer range throws OverflowException.
            MobileHomeParkTypeId = CType(dr("mobilehomeparktype_id"), Integer)
        End Sub

#Region " Property Definitions "

        Public Property MobileHomeParkTypeId() As Integer
            Get
                Return m_MobileHomeParkTypeId
            End Get
            Set(ByVal value As Integer)
                m_MobileHomeParkTypeId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
