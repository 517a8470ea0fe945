' Declares the message contracts for the LoadPolicySearchTypeViewableByUserCategoryList call. The
' request data adds no fields to its base, and the response data returns a collection of
' SearchType objects through a lazily created Results property.
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration.SearchType

Namespace PolicyService.LoadPolicySearchTypeViewableByUserCategoryList


    <DataContract> _
    Public Class RequestData : Inherits RequestDataBase


    End Class

    <DataContract> _
    <KnownType(GetType(Diamond.Common.Objects.Administration.SearchType))> _
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Serialized through the private field under the name Results, because the public property
        ''' has no setter for deserialization to write to. When the field is Nothing it is omitted
        ''' from the message.
        ''' </summary>
        <DataMember(Name:="Results", EmitDefaultValue:=False)> _
        Private m_Results As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.SearchType)

        Public ReadOnly Property Results As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.SearchType)
            Get
                ' The field is created on first read, so Results never returns Nothing, even after
                ' a response arrives without the member, and callers can Add to it directly.
                If (Me.m_Results Is Nothing) Then
                    Me.m_Results = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.SearchType)
                End If
                Return Me.m_Results
            End Get
        End Property

    End Class

    <MessageContract(WrapperName:="LoadPolicySearchTypeViewableByUserCategoryList.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadPolicySearchTypeViewableByUserCategoryList.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
