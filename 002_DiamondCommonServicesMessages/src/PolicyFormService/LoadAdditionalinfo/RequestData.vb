' Defines the request data for loading additional info on a policy form, identified by policy id,
' policy image number, policy form number and form version id. Every field is an Int32 sent only
' when non-zero, so a 0 and an unset value look the same to the service.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms


Namespace PolicyFormService.LoadAdditionalinfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Private m_PolicyFormNum As Int32

        ''' <summary>
        ''' Written as "FormVersionId" here. Names are case-sensitive, so this member does not match
        ''' an element spelled with a capital "ID".
        ''' </summary>
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
        Private m_FormVersionId As Int32


        Public Property PolicyId() As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Int32)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Int32)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Property PolicyFormNum() As Int32
            Get
                Return Me.m_PolicyFormNum
            End Get
            Set(value As Int32)
                Me.m_PolicyFormNum = value
            End Set
        End Property

        Public Property FormVersionId() As Int32
            Get
                Return Me.m_FormVersionId
            End Get
            Set(value As Int32)
                Me.m_FormVersionId = value
            End Set
        End Property

    End Class

End Namespace
