' Represents a farm description type as a serializable versioned object with two integers, its id
' and a numeric Code, both loaded from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmDescriptionType
        Inherits GenericVersionObject

        <DataMember(Name:="FarmDescriptionTypeId")> _
        Private m_FarmDescriptionTypeId As Integer

        ''' <summary>
        ''' Code is an Integer, not a string, so it serializes as a number under the contract name
        ''' Code.
        ''' </summary>
        <DataMember(Name:="Code")> _
        Private m_Code As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The id is set before the code is read, so a failing code column leaves the object with
        ''' its id filled and Code unchanged.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.FarmDescriptionTypeId = CType(dr("farmdescriptiontype_id"), Integer)
            ' The code column must convert to an integer: "12" becomes 12, while "A1" or DBNull
            ' throws InvalidCastException.
            Me.Code = CType(dr("code"), Integer)
        End Sub

        Public Property FarmDescriptionTypeId() As Integer
            Get
                Return m_FarmDescriptionTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmDescriptionTypeId = value
            End Set
        End Property
        Public Property Code() As Integer
            Get
                Return m_Code
            End Get
            Set(ByVal value As Integer)
                m_Code = value
            End Set
        End Property

    End Class

End Namespace
