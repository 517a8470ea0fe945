' Represents an exhibit phone type as a serializable versioned object that adds one integer id,
' read from a data row, to the base object.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExhibitPhoneType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as ExhibitPhoneTypeId; the Serializable attribute also lets field-based
        ''' serializers carry this private field.
        ''' </summary>
        <DataMember(Name:="ExhibitPhoneTypeId")> _
        Private m_ExhibitPhoneTypeId As Integer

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
        ''' Reads the underscore-separated exhibit_phone_type_id column; a string "2" converts to 2,
        ''' while DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExhibitPhoneTypeId = CType(dr("exhibit_phone_type_id"), Integer)
        End Sub


        Public Property ExhibitPhoneTypeId() As Integer
            Get
                Return m_ExhibitPhoneTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExhibitPhoneTypeId = value
            End Set
        End Property


    End Class

End Namespace
