' Holds three integer ids and an inherited description, all read from one data row. Each
' constructor hands a row to the base constructor; the view constructor passes its underlying Row.
' LoadObjectSpecificFromDataRow copies four columns into properties. The private fields carry the
' DataMember names used in serialization.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class FormAdditionalInformationOptionType
        Inherits GenericDescriptionSystemObject

#Region " Constructors "
        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' A Nothing view throws NullReferenceException when Row is read, before the base
        ''' constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

#End Region

        ''' <summary>
        ''' All four columns must exist and be non-null. CType throws InvalidCastException on
        ''' DBNull, and that includes dscr, which becomes no empty string here as it would through
        ''' ToString.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.FormAdditionalInformationId = CType(dr("formadditionalinformation_id"), Integer)
            FormVersionId = CType(dr("formversion_id"), Integer)
            Me.FormAdditionalInformationOptionTypeId = CType(dr("formadditionalinformationoptiontype_id"), Integer)
            Me.Description = CType(dr("dscr"), String)
        End Sub

        <DataMember(Name:="FormAdditionalInformationId")> _
        Private m_FormAdditionalInformationId As Integer

        Public Property FormAdditionalInformationId() As Integer
            Get
                Return Me.m_FormAdditionalInformationId
            End Get
            Set(ByVal value As Integer)
                Me.m_FormAdditionalInformationId = value
            End Set
        End Property

        ''' <summary>
        ''' Read from formversion_id, the same column that fills FormVersion.FormVersionId, so the
        ''' two values can be compared directly.
        ''' </summary>
        <DataMember(Name:="FormVersionId")> _
        Private m_FormVersionId As Integer

        Public Property FormVersionId() As Integer
            Get
                Return Me.m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_FormVersionId = value
            End Set
        End Property

        <DataMember(Name:="FormAdditionalInformationOptionTypeId")> _
        Private m_FormAdditionalInformationOptionTypeId As Integer

        Public Property FormAdditionalInformationOptionTypeId() As Integer
            Get
                Return Me.m_FormAdditionalInformationOptionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_FormAdditionalInformationOptionTypeId = value
            End Set
        End Property
    End Class
End Namespace
