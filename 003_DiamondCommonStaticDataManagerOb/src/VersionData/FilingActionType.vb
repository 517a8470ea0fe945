' Wraps one filing action row as a serializable version object, extending GenericVersionObject
' with a single Integer id read from filingactiontype_id.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FilingActionType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized under the contract name FilingActionTypeId in the shared common objects
        ''' namespace.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FilingActionTypeId")> _
        Private m_FilingActionTypeId As Integer

#Region "Constructors"

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Throws on NULL or missing columns rather than defaulting, so every row passed in
            ' must carry a numeric id.
            FilingActionTypeId = CInt(dr("filingactiontype_id"))
        End Sub

#Region "Public Properties"

        Public Property FilingActionTypeId() As Integer
            Get
                Return m_FilingActionTypeId
            End Get
            Set(ByVal value As Integer)
                m_FilingActionTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
