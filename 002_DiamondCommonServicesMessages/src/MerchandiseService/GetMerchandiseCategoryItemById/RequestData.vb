Imports System.Runtime.Serialization

Namespace MerchandiseService.GetMerchandiseCategoryItemById

    ''' <summary> Get Merchandise Category Item Request Data </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary> Member Accessor: Merchandise Category Id</summary>
        <DataMember(Name:="MerchandiseCategoryId", EmitDefaultValue:=False)>
        Private m_MerchandiseCategoryId As Integer
        ''' <summary>
        ''' EmitDefaultValue is False on the field, so an id of 0 is not sent and the receiver reads
        ''' 0.
        ''' </summary>
        Public Property MerchandiseCategoryId() As Integer
            Get
                Return m_MerchandiseCategoryId
            End Get
            Set
                m_MerchandiseCategoryId = Value
            End Set
        End Property

    End Class


End Namespace
