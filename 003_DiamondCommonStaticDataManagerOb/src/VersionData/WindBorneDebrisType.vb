' Represents a wind-borne debris type row as a version object whose id is a Byte, not an Integer.
' The id is read from windbornedebristype_id and serialized as WindBorneDebrisTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WindBorneDebrisType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WindBorneDebrisTypeId")> Private m_WindBorneDebrisTypeId As Byte
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id is 0 until it is assigned.
    ''' </summary>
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

#Region " Properties "

    ''' <summary>
    ''' CByte accepts only values from 0 to 255, so a stored 256 throws OverflowException. A DBNull
    ''' value throws as well.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        WindBorneDebrisTypeId = CByte(dr("windbornedebristype_id"))
    End Sub

    ''' <summary>
    ''' Gets or sets the windbornedebristype_id
    ''' </summary>
    Public Property WindBorneDebrisTypeId() As Byte
        Get
            Return m_WindBorneDebrisTypeId
        End Get
        Set(ByVal value As Byte)
            m_WindBorneDebrisTypeId = value
        End Set
    End Property

#End Region

End Class
End Namespace
