' Holds default values for one scheduled coverage item type, exposing that type's id through the
' base class's overridable UICoverageItemId. It has the same shape as UICoverageItemDefault but
' reads a different id column and serializes the id under a different name.
Imports System.Runtime.Serialization

Namespace UICoverageData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageScheduledCoverageItemDefault
        Inherits UICoverageDefaultDisplayBase

#Region "Private Instance Variables"
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeId")> _
        Private m_UICoverageScheduledCoverageItemTypeId As Integer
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
        ''' Sets the id first and then passes the row to the base implementation, so the base
        ''' override runs with the scheduled item id already in place.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UICoverageItemId = CInt(dr("uicoveragescheduledcoverageitemtype_id"))
            MyBase.LoadObjectSpecificFromDataRow(dr)
        End Sub

        ''' <summary>
        ''' Labels the id UIScheduledCoverageItemId rather than UICoverageItemId, which tells these
        ''' entries apart from plain item defaults in output; id 4 prints
        ''' "UIScheduledCoverageItemId(4), ..." followed by the two defaults.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UIScheduledCoverageItemId({0}), DefaultBool({1}), DefaultInt({2})",
                      UICoverageItemId, DefaultBool, DefaultInt)
        End Function
#End Region
        Public Overrides Property UICoverageItemId As Integer
            Get
                Return m_UICoverageScheduledCoverageItemTypeId
            End Get
            Set(value As Integer)
                m_UICoverageScheduledCoverageItemTypeId = value
            End Set
        End Property
    End Class
End Namespace
