' Retrieves the print forms of one form category for a policy image, selected by policy id, image
' number and category type. The forms come back as an InsCollection of PrintForm with a Success
' flag. The three integers travel in RequestData, while ResponseData carries the result and
' declares empty serializer callbacks. A caller fills RequestData, sends it wrapped in Request,
' and reads PrintForms from the Response payload.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.LoadFormsByFormCategory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' PolicyId and PolicyImageNum together pick one image of a policy. Either one left at 0 is
        ''' dropped from the message and arrives as 0.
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

        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The category is a plain Integer with no range check in this contract. A value of 0 is
        ''' omitted and read back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FormCategoryType")>
        Private m_FormCategoryType As Integer

        Public Property FormCategoryType As Integer
            Get
                Return Me.m_FormCategoryType
            End Get
            Set(ByVal value As Integer)
                Me.m_FormCategoryType = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lets the serializer build PrintForm items inside the PrintForms collection.
    ''' </summary>
    <DataContract(Name:="ResponseData"),
        KnownType(GetType(PrintForm))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        ''' <summary>
        ''' An omitted collection deserializes as Nothing, not as an empty InsCollection.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PrintForms")>
        Private m_PrintForms As InsCollection(Of PrintForm)

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored collection itself, so changes a caller makes to it change
        ''' the payload.
        ''' </summary>
        Public Property PrintForms As InsCollection(Of PrintForm)
            Get
                Return Me.m_PrintForms
            End Get
            Set(ByVal value As InsCollection(Of PrintForm))
                Me.m_PrintForms = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' These serializer hooks are empty: nothing is normalized before or after the payload is
        ''' written or read.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadFormsByFormCategory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadFormsByFormCategory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
