' Wraps an output type row with its integer id on top of the base description object. ToString
' returns the inherited Description, so the type shows as its text in lists.
Imports System.Data
Imports System.Runtime.Serialization


Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class OutputType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="OutputTypeId")> Private m_OutputTypeId As Integer

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The column must be present and non-null; otherwise the DataRow indexer or the
            ' Integer conversion throws.
            OutputTypeId = dr("outputtype_id")
        End Sub

        ''' <summary>
        ''' Equal descriptions print the same, so compare OutputTypeId to tell items apart.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function

#End Region

#Region "Public properties"


        Public Property OutputTypeId() As Integer
            Get
                Return m_OutputTypeId
            End Get
            Set(ByVal value As Integer)
                m_OutputTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
