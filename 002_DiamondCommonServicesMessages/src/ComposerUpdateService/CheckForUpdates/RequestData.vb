' Carries the CheckForUpdates request: the calling machine name, product and version descriptions,
' customer number and a published-development flag, on top of RequestDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ComposerUpdateService.CheckForUpdates

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        #Region "Declarations"

        ''' <summary>
        ''' There is no initializer and EmitDefaultValue is True, so an unset MachineName is written
        ''' as an explicit nil element rather than left out.
        ''' </summary>
        <DataMember(Name:="MachineName", EmitDefaultValue:=True)> Private m_MachineName As String

        ''' <summary>
        ''' Both descriptions start as "0" only when the object is built in code. A deserialized
        ''' instance keeps whatever arrived, including Nothing, because DataContractSerializer skips
        ''' field initializers.
        ''' </summary>
        <DataMember(Name:="ProductDescription", EmitDefaultValue:=True)> Private m_ProductDescription As String = "0"

        <DataMember(Name:="VersionDescription", EmitDefaultValue:=True)> Private m_VersionDescription As String = "0"

        ''' <summary>
        ''' Members at their default are dropped, so a CustomerId of 0 is not sent and reads back as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Int32 = 0

        ''' <summary>
        ''' False is also not sent, so a receiver cannot tell an explicit False from a sender that
        ''' never set the flag, and either way it reads False.
        ''' </summary>
        <DataMember(Name:="UsePublishedDevelopment", EmitDefaultValue:=False)> Private m_UsePublishedDevelopment As Boolean = False


        #End Region

        #Region "Properties"

        Public Property MachineName() As String
            Get
                Return Me.m_MachineName
            End Get
            Set(value As String)
                Me.m_MachineName = Value
            End Set
        End Property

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

        ''' <summary>
        ''' Flag to indicate if published development is being used rather than
        ''' compiling from source
        ''' </summary>
        Public Property UsePublishedDevelopment() As Boolean
            Get
                Return Me.m_UsePublishedDevelopment
            End Get
            Set(value As Boolean)
                Me.m_UsePublishedDevelopment = value
            End Set
        End Property


        #End Region

        #Region "Methods"

        #End Region

    End Class

End Namespace
