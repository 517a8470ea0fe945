' Holds one water supply type row as a version object with a Byte id and a string code. Both
' values are read from the row and serialized as WaterSupplyTypeId and Code.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WaterSupplyType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterSupplyTypeId")> Private m_WaterSupplyTypeId As Byte
    <DataMemberAttribute(name:="Code")> Private m_Code As String
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id is 0 and Code is Nothing until they are assigned.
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
    ''' CByte accepts only values from 0 to 255, so an id of 300 throws OverflowException. CStr on a
    ''' DBNull code throws InvalidCastException. The id is set before the code is read, so a bad
    ''' code leaves the id already assigned.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterSupplyTypeId = CByte(dr("watersupplytype_id"))
        Code = CStr(dr("code"))
    end sub

    ''' <summary>
    ''' Gets or sets the WaterSupplyType_Id
    ''' </summary>
    Public Property WaterSupplyTypeId() As Byte
        Get
            Return m_WaterSupplyTypeId
        End Get
        Set(ByVal value As Byte)
            m_WaterSupplyTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Code
    ''' </summary>
    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            m_Code = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
