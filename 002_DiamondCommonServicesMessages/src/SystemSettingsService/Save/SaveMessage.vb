' Message pair for the Save operation: the request carries one SystemSettings object, and the
' response returns a Success flag and a SystemSettings object. Both payloads sit on the shared
' data bases and are wrapped by the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.SystemTables

Namespace SystemSettingsService.Save
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        ''' <summary>
        ''' No lazy creation here: Setting stays Nothing until assigned, and a Nothing value is
        ''' omitted from the XML.
        ''' </summary>
        <DataMember(Name:="Setting", EmitDefaultValue:=False)>
        Private m_Setting As SystemSettings
        Public Property Setting As SystemSettings
            Get
                Return m_Setting
            End Get
            Set(ByVal value As SystemSettings)
                m_Setting = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        ''' <summary>
        ''' False is the default and is omitted, so an absent Success element reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' As in the request, a Nothing Setting is left out of the response.
        ''' </summary>
        <DataMember(Name:="Setting", EmitDefaultValue:=False)>
        Private m_Setting As SystemSettings
        Public Property Setting As SystemSettings
            Get
                Return m_Setting
            End Get
            Set(ByVal value As SystemSettings)
                m_Setting = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' Save SystemSettings
    ''' </summary>
    <MessageContract(WrapperName:="Save.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' ResponseBase(Of ResponseData) supplies the ResponseData body member under the Save.Response
    ''' wrapper.
    ''' </summary>
    <MessageContract(WrapperName:="Save.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
