' Carries the two identifiers a CreateDCPolicyXML request sends, PolicyId and PolicyImageNum. Both
' are serialized integers that are omitted when 0, and unlike the CreateDCPolicy request, these
' setters assign directly without SetFieldValue.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace ClaimsService.CreateDCPolicyXML
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property


#End Region

    End Class
End Namespace
