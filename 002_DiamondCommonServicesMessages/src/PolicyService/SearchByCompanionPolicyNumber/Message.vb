Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.Policy

Namespace PolicyService.SearchByCompanionPolicyNumber

#Region " Message Data "

#Region " RequestData "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Data contract for a search by companion policy number request
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits PolicySearch.RequestDataBase

#Region " Fields "
        ''' <summary>
        ''' Empty or whitespace-only numbers are never sent; see OnSerializingMethod.
        ''' </summary>
        <DataMember(Name:="CompanionPolicyNumber", EmitDefaultValue:=False)>
        Private m_CompanionPolicyNumber As String
#End Region

#Region " Properties "

        ''' <summary>
        ''' Companion Policy Number used to locate policies with policy sources that are spawning companions
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property CompanionPolicyNumber() As String
            Get
                ' This is Nothing until it is set or until the object has been through
                ' serialization, after which it is never Nothing.
                Return Me.m_CompanionPolicyNumber
            End Get
            Set(ByVal value As String)
                Me.m_CompanionPolicyNumber = value
            End Set
        End Property
#End Region

#Region " Serialization "

        ''' <exclude />
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Turning blank text into Nothing lets EmitDefaultValue drop the member. For example,
            ' "  " is not sent at all.
            If String.IsNullOrWhiteSpace(Me.m_CompanionPolicyNumber) Then Me.m_CompanionPolicyNumber = Nothing
        End Sub

        ''' <exclude />
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after writing, so the sending object ends up holding String.Empty rather
            ' than Nothing. A whitespace value is not restored and reads as "".
            If (Me.m_CompanionPolicyNumber Is Nothing) Then Me.m_CompanionPolicyNumber = String.Empty
        End Sub

        ''' <exclude />
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted member deserializes as Nothing, so receivers always get String.Empty for
            ' a blank number.
            If (Me.m_CompanionPolicyNumber Is Nothing) Then Me.m_CompanionPolicyNumber = String.Empty
        End Sub

#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' Response data for a search by companion policy number request
    ''' </summary>
    <DataContract(), KnownType(GetType(PolicySearchResult))>
    Public Class ResponseData
        Inherits PolicySearch.ResponseDataBase

    End Class

#End Region

#End Region

#Region " Request / Response "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Request to Search By Companion Policy Number
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="SearchByCompanionPolicyNumber.Request")>
    Public Class Request
        Inherits PolicySearch.RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Response from Search By Companion Policy Number
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="SearchByCompanionPolicyNumber.Response")>
    Public Class Response
        Inherits PolicySearch.ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
