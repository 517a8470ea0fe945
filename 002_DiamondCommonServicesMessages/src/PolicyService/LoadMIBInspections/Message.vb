' Declares the request and response messages for loading the MIB inspections of one policy image.
' RequestData carries the policy id and the image number. ResponseData returns an InsCollection of
' MIBInspection. Request and Response wrap them through the generic base classes. The fields are
' Protected, so a derived class can set them without going through the properties.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.LoadMIBInspections

#Region " Message Data "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadMIBInspections request data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields  "

        ''' <summary>
        ''' Protected, so a subclass reads and writes the same storage the PolicyId property uses.
        ''' The attribute names the member PolicyId and sets EmitDefaultValue False.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' Same shape as m_PolicyId, and tied to the PolicyImageNum property.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer
#End Region

#Region " Properties "

        ''' <summary>
        ''' Property to hold the PolicyId
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                ' Reads the protected field directly, so a value written by a subclass shows here
                ' too.
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        ''' <summary>
        ''' Property to hold the PolicyImageNum
        ''' </summary>
        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property
#End Region

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadMIBInspections response data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' This attribute sets only the name and leaves EmitDefaultValue at its default, unlike the
        ''' request fields.
        ''' </summary>
        <DataMember(Name:="MIBInspections")>
        Protected m_MIBInspections As InsCollection(Of MIBInspection)
#End Region

#Region " Properties "

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' MIBInspections of the policy
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property MIBInspections As InsCollection(Of MIBInspection)
            Get
                ' Returns the stored collection as is. Nothing here creates one, so this is
                ' Nothing until it is set.
                Return Me.m_MIBInspections
            End Get
            Set(ByVal Value As InsCollection(Of MIBInspection))
                Me.m_MIBInspections = Value
            End Set
        End Property
#End Region

    End Class

#End Region

#Region " Request / Response "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadMIBInspections request
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadMIBInspections.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' LoadMIBInspections response
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="LoadMIBInspections.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
