' Sends a collection of AgencyForm items for reprinting and returns file bytes together with a
' file name. The payload classes put DataMemberAttribute on their fields but carry no DataContract
' on the class. Response is declared before Request, and that order has no effect.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace PrintingService.ReprintAgencyJob

    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="Forms",
           EmitDefaultValue:=False)>
        Private m_Forms As InsCollection(Of AgencyForm)

        ''' <summary>
        ''' The getter and setter pass the collection reference straight through, and Nothing stays
        ''' Nothing.
        ''' </summary>
        Public Property Forms() As InsCollection(Of AgencyForm)
            Get
                Return Me.m_Forms
            End Get
            Set(ByVal Forms As InsCollection(Of AgencyForm))
                Me.m_Forms = Forms
            End Set
        End Property

    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The getter hands out the stored array itself, so a caller changing its bytes changes the
        ''' payload. A Nothing array is not emitted.
        ''' </summary>
        <DataMemberAttribute(Name:="Data",
           EmitDefaultValue:=False)>
        Private m_Data As Byte()

        Public Property Data() As Byte()
            Get
                Return Me.m_Data
            End Get
            Set(ByVal Data As Byte())
                Me.m_Data = Data
            End Set
        End Property

        ''' <summary>
        ''' This field is Protected rather than Private, so a subclass can set the file name
        ''' directly without going through the property.
        ''' </summary>
        <DataMemberAttribute(Name:="FileName",
         EmitDefaultValue:=False)>
        Protected m_FileName As String

        Public Property FileName() As String
            Get
                Return Me.m_FileName
            End Get
            Set(ByVal FileName As String)
                Me.m_FileName = FileName
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ReprintAgencyJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class
    <MessageContract(WrapperName:="ReprintAgencyJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

End Namespace
