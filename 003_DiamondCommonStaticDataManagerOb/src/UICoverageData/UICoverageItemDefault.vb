' Holds default values for one coverage item type, keyed by the item type id it exposes through
' the base class's overridable UICoverageItemId. Loading reads that id from the row and then
' passes the same row on to the base implementation.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageItemDefault
        Inherits UICoverageDefaultDisplayBase

#Region "Private Instance Variables"
        <DataMember(Name:="UICoverageItemTypeId")> _
        Private m_UICoverageItemTypeId As Integer
#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Public Methods"
        ''' <summary>
        ''' The id is assigned before the base override runs, so anything the base does with
        ''' UICoverageItemId during loading already sees this row's value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UICoverageItemId = CInt(dr("uicoverageitemtype_id"))
            MyBase.LoadObjectSpecificFromDataRow(dr)
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format("UICoverageItemId({0}), DefaultBool({1}), DefaultInt({2})",
                      UICoverageItemId, DefaultBool, DefaultInt)
        End Function
#End Region

        ''' <summary>
        ''' Backed by the private item type field, so the base-level UICoverageItemId and the
        ''' serialized UICoverageItemTypeId are one and the same value.
        ''' </summary>
        Public Overrides Property UICoverageItemId As Integer
            Get
                Return m_UICoverageItemTypeId
            End Get
            Set(value As Integer)
                m_UICoverageItemTypeId = value
            End Set
        End Property
    End Class
End Namespace
