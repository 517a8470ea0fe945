' Holds one form type row as a serializable object built on ACORDGenericVersionObject instead of
' GenericVersionObject, adding an Integer form type id and an Integer category type id read in
' LoadObjectSpecificFromDataRow.
Namespace VersionData

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FormType
        Inherits ACORDGenericVersionObject

        <System.Runtime.Serialization.DataMember(Name:="FormTypeId")> _
        Private m_FormTypeId As Integer

        ''' <summary>
        ''' Serialized as CategoryTypeId alongside FormTypeId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CategoryTypeId")> _
        Private m_CategoryTypeId As Integer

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
            ' formtype_id is read before categorytype_id, so if the category read throws,
            ' FormTypeId already holds the new row's value.
            FormTypeId = CInt(dr("formtype_id"))
            ' As with the id, a NULL categorytype_id makes CInt throw InvalidCastException.
            CategoryTypeId = CInt(dr("categorytype_id"))
        End Sub

#Region "Public Properties"

        Public Property FormTypeId() As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal value As Integer)
                m_FormTypeId = value
            End Set
        End Property

        Public Property CategoryTypeId() As Integer
            Get
                Return m_CategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_CategoryTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
