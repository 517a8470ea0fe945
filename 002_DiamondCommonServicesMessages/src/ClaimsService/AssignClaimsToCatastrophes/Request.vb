' Carries a list of catastrophe assignments to AssignClaimsToCatastrophes. RequestData holds the
' collection, and Request wraps it in a message contract named for the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.AssignClaimsToCatastrophes
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so a Nothing collection is left out of the message and arrives
        ''' as Nothing.
        ''' </summary>
        <DataMember(Name:="Assignments", EmitDefaultValue:=False)> _
        Private m_Assignments As InsCollection(Of CatAssignment)

        Public Property Assignments() As InsCollection(Of CatAssignment)
            Get
                Return m_Assignments
            End Get
            Set(ByVal value As InsCollection(Of CatAssignment))
                m_Assignments = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="AssignClaimsToCatastrophes.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


End Namespace
