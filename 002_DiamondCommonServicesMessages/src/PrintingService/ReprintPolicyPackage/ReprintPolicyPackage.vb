' Asks for a policy's package to be reprinted as of a transaction date. The reply carries file
' bytes, a file name and a Success flag. RequestData holds PolicyId and TransDate, ResponseData
' holds the three results, and Request and Response wrap each payload under operation-named
' message wrappers.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.ReprintPolicyPackage

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is omitted and read back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' An unset TransDate is the default Date value, which is omitted from the message and read
        ''' back as that same default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="TransDate")>
        Private m_TransDate As Date

        Public Property TransDate As Date
            Get
                Return Me.m_TransDate
            End Get
            Set(ByVal value As Date)
                Me.m_TransDate = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success False is omitted, and receivers read it back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        ''' <summary>
        ''' Data and FileName are independent members. A Nothing array or Nothing name is left out,
        ''' but an empty-string name is still written, because only Nothing is a String's default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Data")>
        Private m_Data As Byte()
        <DataMember(EmitDefaultValue:=False, Name:="FileName")>
        Private m_FileName As String

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public Property Data As Byte()
            Get
                Return Me.m_Data
            End Get
            Set(ByVal value As Byte())
                Me.m_Data = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return Me.m_FileName
            End Get
            Set(ByVal value As String)
                Me.m_FileName = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ReprintPolicyPackage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="ReprintPolicyPackage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
