' Carries one SR50 filing-required type row; the three constructors defer to GenericVersionObject,
' and this class adds only the integer id read from sr50filingrequiredtype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SR50FilingRequiredType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            SR50FilingRequiredTypeId = CInt(dr("sr50filingrequiredtype_id"))
        End Sub

        ''' <summary>
        ''' Serializers emit the DataMember name, so renaming this field leaves DataContract output
        ''' unchanged but alters [Serializable] output, which is keyed by field name.
        ''' </summary>
        <DataMember(Name:="SR50FilingRequiredTypeId")> Private m_SR50FilingRequiredTypeId As Integer
        Public Property SR50FilingRequiredTypeId() As Integer
            Get
                Return m_SR50FilingRequiredTypeId
            End Get
            Set(ByVal value As Integer)
                m_SR50FilingRequiredTypeId = value
            End Set
        End Property
    End Class
End Namespace
