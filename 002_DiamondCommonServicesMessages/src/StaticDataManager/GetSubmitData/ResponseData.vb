' Returns submit data in up to two forms: a DataSet in StaticData and a typed SubmitData object,
' each a field behind a pass-through property. Both use EmitDefaultValue False, so a member left
' as Nothing is dropped from the message and arrives as Nothing. A receiver must therefore check
' both members rather than assume either is filled.
Imports System.Runtime.Serialization
Imports System.Data

Namespace StaticDataManager.GetSubmitData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the StaticData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="StaticData", EmitDefaultValue:=False)> Private m_StaticData As DataSet


        ''' <summary>
        ''' The getter returns the same DataSet reference it holds, so edits made through it show up
        ''' in what is sent.
        ''' </summary>
        Public Property StaticData() As DataSet
            Get
                Return m_StaticData
            End Get
            Set(ByVal value As DataSet)
                m_StaticData = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the SubmitData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="SubmitData", EmitDefaultValue:=False)> Protected m_SubmitData As Diamond.Common.StaticDataManager.SubmitData


        ''' <summary>
        ''' The field is Protected, so a subclass can assign it directly without going through this
        ''' setter.
        ''' </summary>
        Public Property SubmitData() As Diamond.Common.StaticDataManager.SubmitData
            Get
                Return m_SubmitData
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.SubmitData)
                m_SubmitData = value
            End Set
        End Property

    End Class

End Namespace
