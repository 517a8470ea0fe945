' Holds one flood additional info type: an integer id and a text code, on top of the inherited
' description members. The row constructors hand a DataRow to the base, and
' LoadObjectSpecificFromDataRow copies the id and code columns into the properties. Both are
' serialized as data members.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Represents a Flood Additional Info Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FloodAdditionalInfoType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FloodAdditionalInfoTypeId")> _
        Private m_FloodAdditionalInfoTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="Code")> _
        Private m_Code As String

        Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Sub New(ByVal drv As System.Data.DataRowView)
            ' drv.Row unwraps the view so the same row-based base constructor is used; a Nothing
            ' view throws NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt raises InvalidCastException on DBNull, so the id column must be non-null.
            FloodAdditionalInfoTypeId = CInt(dr("floodadditionalinfotype_id"))
            ' ToString turns a DBNull code into an empty string rather than Nothing.
            Code = dr("code").ToString
        End Sub

        ''' <summary>
        ''' Get/set the FloodAdditionalInfoTypeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FloodAdditionalInfoTypeId() As Integer
            Set(ByVal Value As Integer)
                m_FloodAdditionalInfoTypeId = Value
            End Set
            Get
                Return m_FloodAdditionalInfoTypeId
            End Get
        End Property

        Public Property Code() As String
            Set(ByVal Value As String)
                m_Code = Value
            End Set
            Get
                Return m_Code
            End Get
        End Property

    End Class
End Namespace
