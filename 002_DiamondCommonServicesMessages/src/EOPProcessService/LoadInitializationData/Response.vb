' Defines the reply for loading end-of-period initialization data: ResponseData adds one
' ProcessesInitializationData member to what ResponseDataBase carries, and Response wraps it under
' the LoadInitializationData.Response message contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace EOPProcessService.LoadInitializationData
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' Omitted when Nothing, so a reply without initialization data deserializes with this
        ''' property set to Nothing.
        ''' </summary>
        <DataMember(Name:="InitializationData", EmitDefaultValue:=False)>
        Private m_InitializationData As ProcessesInitializationData

#End Region

#Region " Public Properties "
        Public Property InitializationData() As ProcessesInitializationData
            Get
                Return m_InitializationData
            End Get
            Set(ByVal value As ProcessesInitializationData)
                m_InitializationData = value
            End Set
        End Property


#End Region

    End Class

    <MessageContract(WrapperName:="LoadInitializationData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
