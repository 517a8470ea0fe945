' Holds a mailing instruction type's id, description and enabled flag as a serializable
' static-data object. A DataRow or DataRowView goes to the base constructor.
' LoadObjectSpecificFromDataRow then copies mailinginstructiontype_id, dscr and enabled into the
' fields behind the properties. The description and flag are serialized under the column names
' dscr and enabled rather than their property names.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MailingInstructionType : Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="MailingInstructionTypeId")> Private m_MailingInstructionTypeId As Integer
        ''' <summary>
        ''' Serialized as dscr, so renaming the DataMember changes the contract that consumers read.
        ''' </summary>
        <DataMember(Name:="dscr")> Private m_Description As String
        <DataMember(Name:="enabled")> Private m_Enabled As Boolean
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.MailingInstructionTypeId = dr.Item("mailinginstructiontype_id")
            ' dscr is assigned without ToString, so a DBNull here throws InvalidCastException
            ' instead of becoming an empty string. On the next line, enabled converts implicitly
            ' to Boolean, with 0 as False and any other number as True.
            Me.Description = dr.Item("dscr")
            Me.Enabled = dr.Item("enabled")
        End Sub

#Region " Public Properties "

        Public Property MailingInstructionTypeId() As Integer
            Get
                Return m_MailingInstructionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_MailingInstructionTypeId = Value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
