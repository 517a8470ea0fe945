' Carries the LoadDeployment request: which deployment to load, the customer number and a product
' type version description, on top of RequestDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ComposerUpdateService.LoadDeployment

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        #Region "Declarations"

        ''' <summary>
        ''' EmitDefaultValue is True, so a DeploymentId of 0 is still written explicitly, while a
        ''' CustomerId of 0 below is omitted.
        ''' </summary>
        <DataMember(Name:="DeploymentId", EmitDefaultValue:=True)> Private m_DeploymentId As Int32

        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Int32 = 0

        ''' <summary>
        ''' It is Nothing by default and omitted when Nothing, so a receiver must allow it to be
        ''' absent.
        ''' </summary>
        <DataMember(Name:="ProductTypeVersionDescription", EmitDefaultValue:=False)> Private m_ProductTypeVersionDescription As String


        #End Region

        #Region "Properties"

        Public Property DeploymentId() As Int32
            Get
                Return Me.m_DeploymentId
            End Get
            Set ( value As Int32)
                Me.m_DeploymentId = Value
            End Set
        End Property


        ''' <summary>
        ''' The CustomerId is used to pass the Customer Number existing currently
        '''  in the databases.
        ''' </summary>
        Public Property CustomerId() As Int32
            Get
                Return Me.m_CustomerId
            End Get
            Set (value As Int32)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property ProductTypeVersionDescription() As String
            Get
                Return Me.m_ProductTypeVersionDescription
            End Get
            Set( value As String)
                Me.m_ProductTypeVersionDescription = Value
            End Set
        End Property

        #End Region

        #Region "Methods"

        #End Region

    End Class

End Namespace
