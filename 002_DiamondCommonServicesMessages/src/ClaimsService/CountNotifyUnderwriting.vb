Namespace ClaimsService

Namespace CountNotifyUnderwriting

    ''' <summary>
    ''' Same three feature keys as CountForms. A key left at 0 is not written and is read back as 0.
    ''' </summary>
    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' The DataMember attribute sits on the private field rather than the property, so
        ''' DataContractSerializer reads and writes the field directly and never runs the setter;
        ''' any logic added to the setter would be skipped on deserialization.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' The property only wraps the field, with no range check, so a negative or unknown id is
        ''' passed on as is.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' The member Name fixes the wire name, so renaming the field or property leaves the
        ''' message format unchanged.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' An ItemCount of 0 is not written. A zero count and a missing member both read as 0, so
        ''' callers cannot tell them apart.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ItemCount", EmitDefaultValue:=False)>
        Private m_ItemCount As Integer

        ''' <summary>
        ''' Holds no logic; when ItemCount is absent from the message, this returns 0.
        ''' </summary>
        Public Property ItemCount() As Integer
            Get
                Return m_ItemCount
            End Get
            Set(ByVal value As Integer)
                m_ItemCount = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName fixes the message wrapper element's name independently of the class name, so the
    ''' client and the service must use the same string.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="CountNotifyUnderwriting.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Typing the base to this namespace's ResponseData ties the response message to the single
    ''' ItemCount value.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="CountNotifyUnderwriting.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
