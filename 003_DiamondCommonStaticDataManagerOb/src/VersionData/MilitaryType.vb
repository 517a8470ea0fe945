' Holds a military type as a serializable version object carrying a single integer id, loaded from
' a DataRow or DataRowView through the base-class constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MilitaryType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MilitaryTypeId")> Private m_MilitaryTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Reads militarytype_id through the property. CInt throws if the value is DBNull or the
        ''' column is missing.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MilitaryTypeId = CInt(dr("militarytype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MilitaryTypeId() As Integer
            Get
                Return m_MilitaryTypeId
            End Get
            Set
                m_MilitaryTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
