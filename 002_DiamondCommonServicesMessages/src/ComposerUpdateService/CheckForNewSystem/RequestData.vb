' Carries the CheckForNewSystem request: a product description, a version description and a
' customer number, on top of RequestDataBase, wrapped by the Request message contract in the
' companion file.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace ComposerUpdateService.CheckForNewSystem

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        #Region "Declarations"

        ''' <summary>
        ''' The "0" initializer applies only to objects built in code, because
        ''' DataContractSerializer does not run field initializers when it deserializes.
        ''' EmitDefaultValue True still writes the element when the value is Nothing.
        ''' </summary>
        <DataMember(Name:="ProductDescription", EmitDefaultValue:=True)> Private m_ProductDescription As String = "0"

        <DataMember(Name:="VersionDescription", EmitDefaultValue:=True)> Private m_VersionDescription As String = "0"

        ''' <summary>
        ''' Zero is the Int32 default, so with EmitDefaultValue False a CustomerId of 0 is left out
        ''' and the receiver reads 0 anyway.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Int32 = 0

        #End Region

        #Region "Properties"

        Public Property ProductDescription() As String
            Get
                Return Me.m_ProductDescription
            End Get
            Set(value As String)
                Me.m_ProductDescription = Value
            End Set
        End Property

        Public Property VersionDescription() As String
            Get
                Return Me.m_VersionDescription
            End Get
            Set(value As String)
                Me.m_VersionDescription = Value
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

        #End Region

        #Region "Methods"

        #End Region

    End Class

End Namespace
