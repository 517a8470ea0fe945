' Carries an experience modification file record, together with a policy quick-lookup result, from
' caller to service, and returns a record of the same type. RequestData and ResponseData are
' DataContract bodies that the serializer writes member by member. Request and Response place them
' in message contracts through the generic RequestBase and ResponseBase, and their wrapper names
' set the element names on the wire. Both data classes register RecordListItem as a known type, so
' the serializer can read or write an instance of it where a declared member type allows.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.ApplyExperienceModificationFactor

    <DataContract(), KnownType(GetType(Objects.ExperienceModifications.RecordListItem))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing record is left out of the XML, and the receiver
        ''' then reads Nothing here.
        ''' </summary>
        <DataMember(Name:="Record", EmitDefaultValue:=False)>
        Private m_Record As Objects.ExperienceModifications.ExperienceModificationFileRecord
        Public Property Record As Objects.ExperienceModifications.ExperienceModificationFileRecord
            Get
                Return m_Record
            End Get
            Set(ByVal Value As Objects.ExperienceModifications.ExperienceModificationFileRecord)
                m_Record = Value
            End Set
        End Property

        ''' <summary>
        ''' Like Record, this is left out of the message when Nothing and is read back as Nothing.
        ''' </summary>
        <DataMember(Name:="LookupResult", EmitDefaultValue:=False)>
        Private m_LookupResult As Objects.Policy.QuickLookup
        Public Property LookupResult As Objects.Policy.QuickLookup
            Get
                Return m_LookupResult
            End Get
            Set(ByVal Value As Objects.Policy.QuickLookup)
                m_LookupResult = Value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(Objects.ExperienceModifications.RecordListItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Record", EmitDefaultValue:=False)>
        Private m_Record As Objects.ExperienceModifications.ExperienceModificationFileRecord
        Public Property Record As Objects.ExperienceModifications.ExperienceModificationFileRecord
            Get
                Return m_Record
            End Get
            Set(ByVal Value As Objects.ExperienceModifications.ExperienceModificationFileRecord)
                m_Record = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name, not the class name, is the element that both ends must agree on.
    ''' </summary>
    <MessageContract(WrapperName:="ApplyExperienceModificationFactor.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ApplyExperienceModificationFactor.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
