' Holds a location code row with its id, two descriptions, the code itself and a print code. A
' DataRow or DataRowView reaches the base constructor. LoadObjectSpecificFromDataRow then reads
' the five columns through Convert methods into plain properties. Unlike most classes in this
' namespace, it carries no Serializable or DataContract attribute, though its fields have
' DataMember names.
Imports System.Runtime.Serialization

Namespace SystemData
    Public Class LocationCode : Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="LocationCodeId")> Private m_LocationCodeId As Integer
        <DataMember(Name:="Description1")> Private m_Description1 As String
        <DataMember(Name:="Description2")> Private m_Description2 As String
        <DataMember(Name:="LocationCode")> Private m_LocationCode As String
        <DataMember(Name:="PrintCode")> Private m_PrintCode As String
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Uses the view's underlying Row, the same path as the DataRow overload.
        ''' </summary>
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
            ' Convert.ToInt32 throws InvalidCastException on DBNull, so Locationcode_id must hold
            ' a value. DataTable column lookup by name ignores case, so the capital L still
            ' matches a lowercase column of the same spelling.
            Me.LocationCodeId = Convert.ToInt32(dr.Item("Locationcode_id"))
            ' Convert.ToString turns DBNull into an empty string, so dscr_1, dscr_2, Location_code
            ' and print_code never throw on nulls.
            Me.Description1 = Convert.ToString(dr.Item("dscr_1"))
            Me.Description2 = Convert.ToString(dr.Item("dscr_2"))
            Me.LocationCode = Convert.ToString(dr.Item("Location_code"))
            Me.PrintCode = Convert.ToString(dr.Item("print_code"))
        End Sub

#Region " Public Properties "

        Public Property LocationCodeId() As Integer
            Get
                Return m_LocationCodeId
            End Get
            Set(ByVal Value As Integer)
                m_LocationCodeId = Value
            End Set
        End Property

        Public Property Description1() As String
            Get
                Return m_Description1
            End Get
            Set(ByVal Value As String)
                m_Description1 = Value
            End Set
        End Property

        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal Value As String)
                m_Description2 = Value
            End Set
        End Property

        Public Property LocationCode() As String
            Get
                Return m_LocationCode
            End Get
            Set(ByVal Value As String)
                m_LocationCode = Value
            End Set
        End Property

        Public Property PrintCode() As String
            Get
                Return m_PrintCode
            End Get
            Set(ByVal Value As String)
                m_PrintCode = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
