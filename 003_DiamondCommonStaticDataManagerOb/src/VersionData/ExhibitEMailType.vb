' Holds an exhibit e-mail type as a serializable versioned object whose one own value, an integer
' id, comes from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExhibitEMailType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract spells Email with a lower-case m, unlike the class name ExhibitEMailType,
        ''' and serialized data uses this spelling.
        ''' </summary>
        <DataMember(Name:="ExhibitEmailTypeId")> _
        Private m_ExhibitEmailTypeId As Integer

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
        ''' The column is named with underscores between words, exhibit_email_type_id, unlike the
        ''' run-together names of most sibling types; DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExhibitEmailTypeId = CType(dr("exhibit_email_type_id"), Integer)
        End Sub


        Public Property ExhibitEmailTypeId() As Integer
            Get
                Return m_ExhibitEmailTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExhibitEmailTypeId = value
            End Set
        End Property


    End Class

End Namespace
