' Maps one data row onto a serializable versioned lookup object whose only own value is an integer
' id, while the row and row-view constructors hand their input straight to GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ECType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name ECTypeId is what goes on the wire, so the field can be renamed but
        ''' changing Name breaks existing payloads.
        ''' </summary>
        <DataMemberAttribute(Name:="ECTypeId")> _
        Private m_ECTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The ectype_id column must exist and be non-null; a DBNull throws InvalidCastException,
        ''' while a string "5" converts to 5.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ECTypeId = CType(dr("ectype_id"), Integer)
        End Sub

        Public Property ECTypeId() As Integer
            Get
                Return m_ECTypeId
            End Get
            Set(ByVal value As Integer)
                m_ECTypeId = value
            End Set
        End Property
    End Class
End Namespace
