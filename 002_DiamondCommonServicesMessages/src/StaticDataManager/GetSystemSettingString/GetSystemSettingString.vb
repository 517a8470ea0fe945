' Defines the request and response for reading one string setting. The setting is addressed by a
' parent path and a value name, and its value comes back as a string.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Web.Script.Serialization

Namespace StaticDataManager.GetSystemSettingString


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Always written, even when Nothing, because EmitDefaultValue is True. The value name next
        ''' to it is omitted whenever it is Nothing.
        ''' </summary>
        <DataMember(Name:="ParentPath", EmitDefaultValue:=True)> Private m_ParentPath As String

        Public Property ParentPath As String
            Get
                Return m_ParentPath
            End Get
            Set(value As String)
                m_ParentPath = value
            End Set
        End Property
        <DataMember(Name:="ValueName", EmitDefaultValue:=False)> Private m_ValueName As String

        Public Property ValueName As String
            Get
                Return m_ValueName
            End Get
            Set(value As String)
                m_ValueName = value
            End Set
        End Property


        ''' <summary>
        ''' Sets the parent path to an empty string on the sending side. The value name starts as
        ''' Nothing and is left out of the message unless a caller sets it. Deserialization skips
        ''' this constructor.
        ''' </summary>
        Sub New()

            'initialize
            m_ParentPath = String.Empty
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing value is omitted from the message and reads back as Nothing on the caller.
        ''' </summary>
        <DataMember(Name:="Value", EmitDefaultValue:=False)> Private m_Value As String

        Public Property Value As String
            Get
                Return m_Value
            End Get
            Set(value As String)
                m_Value = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetSystemSettingString.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="GetSystemSettingString.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
