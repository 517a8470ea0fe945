' Represents one mobile home park closure reason lookup row, adding only the
' mobilehomeparkclosurereason_id column to the inherited description fields.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MobileHomeParkClosureReason
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MobileHomeParkClosureReasonId")> _
        Private m_MobileHomeParkClosureReasonId As Integer

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' drv.Row is read before the base constructor runs, so a Nothing view throws
        ''' NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException. A numeric value of another type, such as a
            ' Long 42, is converted to Integer 42.
            MobileHomeParkClosureReasonId = CType(dr("mobilehomeparkclosurereason_id"), Integer)
        End Sub

#Region " Property Definitions "

        Public Property MobileHomeParkClosureReasonId() As Integer
            Get
                Return m_MobileHomeParkClosureReasonId
            End Get
            Set(ByVal value As Integer)
                m_MobileHomeParkClosureReasonId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
