Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LiquorLiabilityClassCodeType
        Inherits GenericVersionObject
        Implements IKeyField

#Region "Member Variables"
        <DataMember(Name:="LiquorLiabilityClassCodeTypeId")> _
        Private m_LiquorLiabilityClassCodeTypeId As Integer
#End Region

#Region " Constructors "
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

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Assigns through LiquorLiabilityClassCodeTypeId, the only accessor for this field. A null column throws before
            ' anything is set.
            LiquorLiabilityClassCodeTypeId = CInt(dr("liquorliabilityclasscodetype_id"))
        End Sub
#End Region

        ''' <summary>
        ''' The key is also exposed as IKeyField.Id, and it serializes as
        ''' LiquorLiabilityClassCodeTypeId because the contract is on the field.
        ''' </summary>
        Property LiquorLiabilityClassCodeTypeId() As Integer Implements IKeyField.Id
            Get
                Return m_LiquorLiabilityClassCodeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LiquorLiabilityClassCodeTypeId = Value
            End Set
        End Property

    End Class
End Namespace
