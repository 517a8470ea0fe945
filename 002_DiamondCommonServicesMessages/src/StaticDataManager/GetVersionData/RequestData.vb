' Asks for version data for one version id, plus a boolean form flag and a cache edition number.
' VersionId has EmitDefaultValue False and is dropped when 0. LoadAsDataSet and CacheEdition have
' EmitDefaultValue True and are sent even at their defaults.
Imports System.Runtime.Serialization

Namespace StaticDataManager.GetVersionData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the VersionId</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Int32


        ''' <summary>
        ''' Example: VersionId 12 is written as 12, while 0 is not written and the receiver reads 0
        ''' whether or not it was set.
        ''' </summary>
        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                m_VersionId = value
            End Set
        End Property
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the LoadAsDataSet</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="LoadAsDataSet", EmitDefaultValue:=True)> Private m_LoadAsDataSet As [Boolean] = True


        ''' <summary>
        ''' The field initializer makes this True on a new request; setting False still puts False
        ''' in the message.
        ''' </summary>
        Public Property LoadAsDataSet() As [Boolean]
            Get
                Return m_LoadAsDataSet
            End Get
            Set(ByVal value As [Boolean])
                m_LoadAsDataSet = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized through the auto-property under the name CacheEdition; a value of 0 is
        ''' written explicitly.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property CacheEdition As Int32

    End Class

End Namespace
