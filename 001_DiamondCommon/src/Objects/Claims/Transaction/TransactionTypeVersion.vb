' Extends TransactionType with a version_id column, mapped by DataField and sent as VersionId. It
' reuses the parent's table, column list, fields and description-normalizing serialization
' callbacks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Transaction
    <Serializable()>
    <DataContract(Name:="ClaimTransactionTypeVersion", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimTransactionType", "", New String() {"claimtransactiontype_id"})>
Public Class TransactionTypeVersion
        Inherits TransactionType
#Region " Data Members "

        <DataField("version_id")>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer

#End Region
#Region " Public Properties "
        ''' VersionId
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set
                ' Assigns the field directly, unlike the inherited setters, which go through
                ' SetFieldValue.
                m_VersionId = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
