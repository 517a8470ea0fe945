' Request and reply for recording an import history entry against one policy image. The request
' carries the policy id and image number, an integer import/export type code, the attached bytes
' and a file name; the reply carries nothing beyond its base. Each value lives in a private field
' marked for serialization and is reached through a pass-through property.
Namespace PolicyService.CreateImportHistory
    <System.ServiceModel.MessageContract(WrapperName:="CreateImportHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Private m_PolicyId As Integer

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' The code is a bare Integer; a value of 0 is not serialized and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ImportExportType")> _
        Private m_ImportExportType As Integer

        ''' <summary>
        ''' The property hands back the same array that was assigned, so changing its contents
        ''' afterwards changes what gets serialized; a Nothing array is omitted, while a zero-length
        ''' array is not the default and is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="AttachData")> _
        Private m_AttachData As Byte()

        ''' <summary>
        ''' A Nothing name is omitted, but an empty string is not the default value and is still
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="FileName")> _
        Private m_FileName As String

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ImportExportType() As Integer
            Get
                Return m_ImportExportType
            End Get
            Set(ByVal value As Integer)
                m_ImportExportType = value
            End Set
        End Property

        Public Property AttachData() As Byte()
            Get
                Return m_AttachData
            End Get
            Set(ByVal value As Byte())
                m_AttachData = value
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateImportHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class
End Namespace
