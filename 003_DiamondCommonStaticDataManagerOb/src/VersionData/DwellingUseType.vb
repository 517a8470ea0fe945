Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Dwelling use lookup built on ACORDGenericVersionObject, not GenericVersionObject.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DwellingUseType
        Inherits ACORDGenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>        
        Public Sub New()
            ' Skipped by DataContractSerializer, so received records get no setup from here.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>        
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>        
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The property is DwellingUseId and the column is dwellinguse_id, with no "type" in
            ' either. It must be present and non-null.
            Me.DwellingUseId = CType(dr("dwellinguse_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' Peers bind by "DwellingUseId". Changing it leaves the id at 0 after a call.
        ''' </summary>
        <DataMember(Name:="DwellingUseId")> _
        Private m_DwellingUseId As Integer

#End Region

#Region " Public Properties "
        Public Property DwellingUseId() As Integer
            Get
                Return m_DwellingUseId
            End Get
            Set(ByVal Value As Integer)
                m_DwellingUseId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
