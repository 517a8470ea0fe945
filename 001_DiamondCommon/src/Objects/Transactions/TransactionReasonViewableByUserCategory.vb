' Links a transaction reason id to a user category id as a table-backed record derived from
' InsTableObject. Each property reads its field and writes through SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Transactions

    ''' <summary>
    ''' The array argument lists the same two names that are given to the DataField attributes
    ''' below.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Serializable(),
     DataTable("Connection_Company", "TransactionReasonViewableByUserCategory", "", {"transreason_id", "usercategory_id"})>
    Public Class TransactionReasonViewableByUserCategory
        Inherits InsTableObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Both ids are Integers, so a value of 0 is omitted from serialized output under
        ''' EmitDefaultValue:=False and reads back as 0.
        ''' </summary>
        <DataField("transreason_id"),
         DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
        Protected m_TransactionReasonId As Integer
        Public Property TransactionReasonId As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransactionReasonId, value, "TransactionReasonId", True)
            End Set
        End Property

        <DataField("usercategory_id"),
         DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)>
        Protected m_UserCategoryId As Integer
        Public Property UserCategoryId As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property

    End Class

End Namespace
