' Holds one CLM subsection record. The row constructors pass a DataRow to the base class, and
' LoadObjectSpecificFromDataRow copies clmsubsection_id and code into the two fields that the
' properties and the data contract expose.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CLMSubsection
        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="CLMSubsectionId")> _
        Private m_CLMSubsectionId As Integer

        <DataMember(Name:="Code")> _
        Private m_Code As String

        Public Sub New()
            ' NOOP
        End Sub


        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A DBNull id makes CType throw InvalidCastException, but a DBNull code becomes an empty
        ''' string through ToString, so a null code cannot be told apart from an empty one here.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CLMSubsectionId = CType(dr("clmsubsection_id"), Integer)
            Code = dr("code").ToString
        End Sub

        Public Property CLMSubsectionId() As Integer
            Get
                Return m_CLMSubsectionId
            End Get
            Set(ByVal Value As Integer)
                m_CLMSubsectionId = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

    End Class

End Namespace
