' Maps one state row into a data contract named SubmitDataState, holding a numeric id, the state
' column and a state name. Construction from a DataRow or DataRowView goes through
' SubmitDataObjectBase, and the override below fills the three properties from their columns.
Imports System.Runtime.Serialization

Namespace SubmitData

    <Serializable()> <DataContract(Name:="SubmitDataState", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class State
        Inherits SubmitDataObjectBase

#Region " Class Members "

        <DataMember(Name:="StateId")> Private m_StateId As Integer
        <DataMember(Name:="State")> Private m_State As String
        <DataMember(Name:="StateName")> Private m_StateName As String

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Implicit conversion from the row's Object value: a DBNull or non-numeric state_id
            ' throws rather than leaving StateId at 0.
            StateId = dr("state_id")
            ' State holds the "state" column. It is written out as the DataMember "State", so the
            ' name on the wire is the same as the property name.
            State = dr("state").ToString()
            ' ToString maps a DBNull statename to an empty string, as it does for the state
            ' column, so neither string is Nothing after a load.
            StateName = dr("statename").ToString()

        End Sub

        ''' <summary>
        ''' StateId, State and StateName are plain stores with no validation, and setting them does
        ''' not write back to the row they came from.
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)

                m_StateId = value

            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)

                m_State = value

            End Set
        End Property

        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)

                m_StateName = value

            End Set
        End Property

    End Class

End Namespace
