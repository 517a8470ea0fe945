Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Electronic funds transfer group reference record, keyed by EFTGroupId.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class EFTGroup
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        ''' <summary>
        ''' The private field, not the property, carries the DataMember attribute, so data contract
        ''' serialization reads and writes the value under the name EFTGroupId without calling the
        ''' property setter.
        ''' </summary>
        <DataMember(Name:="EFTGroupId")>
        Private m_EFTGroupId As Integer

#End Region

#Region "Public Properties"

        Public Property EFTGroupId() As Integer
            Get
                Return m_EFTGroupId
            End Get
            Set(ByVal value As Integer)
                m_EFTGroupId = value
            End Set
        End Property

#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the view's underlying Row to the base, so a row wrapped in a DataRowView is
            ' set up exactly as it would be by the DataRow constructor below.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' A missing eftgroup_id column throws ArgumentException, and a null one throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The column value arrives as Object and is converted to Integer implicitly at run
            ' time, which compiles only with Option Strict Off.
            EFTGroupId = dr("eftgroup_id")
        End Sub

    End Class
End Namespace
