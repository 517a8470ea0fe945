' Represents one IAA cancel-reason row with an Integer id and a text code. The constructors pass
' the row to the base class, and the LoadObjectSpecificFromDataRow override reads the two
' type-specific columns.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class IAACancelReasonType : Inherits GenericDescriptionSystemObject

        <DataMember(Name:="IAACancelReasonTypeId")> _
        Private m_IAACancelReasonTypeId As Integer

        ''' <summary>
        ''' The contract member is named Code with a capital C, while sibling types in this
        ''' namespace use code. Data-contract member names are case-sensitive, so clients must match
        ''' this exact spelling.
        ''' </summary>
        <DataMember(Name:="Code")> _
        Private m_Code As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The implicit Integer conversion accepts values from -2,147,483,648 to 2,147,483,647.
            ' A DBNull throws InvalidCastException.
            IAACancelReasonTypeId = dr("iaacancelreasontype_id")
            ' A DBNull code becomes an empty string through ToString.
            Code = dr("code").ToString()
        End Sub

        Public Property IAACancelReasonTypeId() As Integer
            Get
                Return m_IAACancelReasonTypeId
            End Get
            Set(ByVal Value As Integer)
                m_IAACancelReasonTypeId = Value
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
