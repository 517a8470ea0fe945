Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports System.Xml
Imports Diamond.Common.Attributes
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ProductExtensibility
Imports System.IO

Namespace Objects
   ''' <summary>
   ''' This is the base class for user class objects or classes that
   ''' can be easily serialized or marshalled off of the server.
   ''' </summary>
   <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class InsObjectBase

      ''' <summary>
      ''' Serializes the specified instance as a JSON string using a new serializer for its type and then returns the string.
      ''' </summary>
      ''' <param name="instance">instance to be serialized</param>
      ''' <returns>A JSON string serialized from this instance</returns>
      Public Shared Function ToDataContractJSON(instance As Object) As String
         ' instance must not be Nothing. The serializer is built for the runtime type, so a
         ' derived instance is written with its own contract.
         Dim serializer As New DataContractJsonSerializer(instance.GetType())
         Return ToDataContractJSON(instance, serializer)
      End Function

      ''' <summary>
      ''' Serializes the specified instance as a JSON string using the supplied serializer and then returns the string.
      ''' </summary>
      ''' <param name="instance">instance to be serialized</param>
      ''' <param name="serializer">serializer to be used for serializing instance</param>
      ''' <returns>A JSON string serialized from this instance</returns>
      Public Shared Function ToDataContractJSON(instance As Object, serializer As DataContractJsonSerializer) As String

         Dim result = String.Empty

         Using memoryStream As New MemoryStream

            serializer.WriteObject(memoryStream, instance)
            ' Rewind after writing; otherwise ReadToEnd starts at the end and returns an empty
            ' string.
            memoryStream.Position = 0

            Using streamReader As New StreamReader(memoryStream)
               result = streamReader.ReadToEnd()
               streamReader.Close()
            End Using

            memoryStream.Close()
         End Using

         Return result

      End Function

      ''' <summary>
      ''' Deserializes a String containing JSON into an object for the specified type.
      ''' </summary>
      ''' <typeparam name="T">Type to return</typeparam>
      ''' <param name="json">JSON string to deserialize</param>
      ''' <returns>Deserialized object of type T</returns>
      Public Shared Function FromDataContractJSON(Of T As IInsObject)(json As String) As T
         Return CType(FromDataContractJSON(json, GetType(T)), T)
      End Function

      ''' <summary>
      ''' Deserializes the given JSON string to the provided data type.
      ''' </summary>
      ''' <param name="json">JSON string to deserialize</param>
      ''' <param name="objectType">deserialized object data type</param>
      ''' <returns>deserialized object</returns>
      Public Shared Function FromDataContractJSON(json As String, objectType As Type) As Object
         Dim serializer As New DataContractJsonSerializer(objectType)
         Return FromDataContractJSON(json, serializer)
      End Function

      ''' <summary>
      ''' Deserializes the given JSON string. The second argument determines what object type
      ''' is returned - i.e. from which assembly
      ''' </summary>
      ''' <param name="json">JSON string to deserialize</param>
      ''' <param name="serializer">serializer to be used for deserializing json string</param>
      ''' <returns>deserialized object</returns>
      Public Shared Function FromDataContractJSON(json As String, serializer As DataContractJsonSerializer) As Object

         Dim result As Object = Nothing

         ' Encoding.Unicode is UTF-16. The JSON reader detects UTF-8 and UTF-16 from the bytes, so
         ' this need not match the UTF-8 the writer produces.
         Dim data As Byte() = Encoding.Unicode.GetBytes(json)

         Using memoryStream As New MemoryStream(data)
            result = serializer.ReadObject(memoryStream)
            memoryStream.Close()
         End Using

         Return result

      End Function

      ''' <summary>
      ''' Serializes the specified instance into an XML string.
      ''' </summary>
      ''' <param name="instance">object to serialize into XML</param>
      ''' <param name="emitDefaultValues">
      ''' specifies whether optional members should be emitted even if it's value
      ''' is default
      ''' </param>
      ''' <returns>XML representing the instance</returns>
      Public Shared Function ToDataContractXML(instance As Object, Optional emitDefaultValues As Boolean = False) As String

         Dim serializer As DataContractSerializer

         If Not emitDefaultValues Then

            serializer = New DataContractSerializer(instance.GetType())

         Else

            ' No known types, up to Integer.MaxValue objects in the graph, extension data kept, no
            ' object reference preservation, and the surrogate that serves emitDefaultValues.
            serializer = New DataContractSerializer(instance.GetType(), Nothing, Integer.MaxValue, False, False, New InsObjectEmitDefaultValueDataContractSurrogate())

         End If

         Return ToDataContractXML(instance, serializer)

      End Function

      ''' <summary>
      ''' Serializes the specified instance into an XML string using the supplied serializer.
      ''' </summary>
      ''' <param name="instance">instance to serialize</param>
      ''' <param name="serializer">serializer to use</param>
      ''' <returns>The instance serialized as XML using the supplied serializer</returns>
      ''' <remarks>
      ''' Use of this method allows the caller to control the extra config values provided
      ''' to the serializer/deserializer for XML processing
      ''' </remarks>
      Public Shared Function ToDataContractXML(instance As Object, serializer As DataContractSerializer) As String

         Dim result = String.Empty

         Using textWriter As New StringWriter

            Using xmlWriter As New XmlTextWriter(textWriter)
               serializer.WriteObject(xmlWriter, instance)
               result = textWriter.ToString()
               xmlWriter.Close()
               textWriter.Close()
            End Using

         End Using

         Return result

      End Function

      ''' <summary>
      ''' Deserializes the XML string.
      ''' </summary>
      ''' <typeparam name="T">object type to deserialize to</typeparam>
      ''' <param name="xml">XML to deserialize</param>
      ''' <returns>deserialized object</returns>
      Public Shared Function FromDataContract(Of T As InsObject)(xml As String) As T
         Return CType(FromDataContract(xml, GetType(T)), T)
      End Function

      ''' <summary>
      ''' Deserializes the XML string. The second argument 
      ''' determines what object type is returned - i.e. from
      ''' which assembly.
      ''' </summary>
      ''' <param name="xml">XML to deserialize</param>
      ''' <param name="objectType">object type to deserialize to</param>
      ''' <returns>deserialized object</returns>
      Public Shared Function FromDataContract(xml As String, objectType As Type) As Object
         ' The XML root must carry the data contract name and namespace of objectType, otherwise
         ' ReadObject throws.
         Dim serializer As New DataContractSerializer(objectType)
         Return FromDataContract(xml, serializer)
      End Function

      ''' <summary>
      ''' Deserializes the XML string into an object using the supplied
      ''' deserializer. The deserializer argument determines what
      ''' object type is returned - i.e. from which assembly
      ''' </summary>
      ''' <param name="xml">XML to deserialize</param>
      ''' <param name="serializer">deserializer to use</param>
      ''' <returns>object deserialized from XML</returns>
      ''' <remarks>
      ''' Use of this method allows the caller to control the extra config values provided
      ''' to the serializer/deserializer for XML processing
      ''' </remarks>
      Public Shared Function FromDataContract(xml As String, serializer As DataContractSerializer) As Object

         Dim obj As Object = Nothing

         Using stringReader As New StringReader(xml)

            Using xmlReader As New XmlTextReader(stringReader)
               obj = serializer.ReadObject(xmlReader)
               xmlReader.Close()
               stringReader.Close()
            End Using

         End Using

         Return obj

      End Function

      ''' <summary>
      ''' Loads and returns the desired Assembly - uses the arguments
      ''' to determine error handling
      ''' </summary>
      ''' <param name="assemblyName">name of the Assembly needed</param>
      ''' <param name="throwOnError">
      ''' if true, throws an exception on error; if false, doesn't throw
      ''' </param>
      ''' <returns>
      ''' reference to the desired Assembly, or Nothing if it fails to load
      ''' </returns>
      Private Shared Function LoadAssembly(assemblyName As String,
            throwOnError As Boolean) As Assembly

         ' An assembly already loaded in the current AppDomain is reused. Assembly.Load runs only
         ' when none is found.
         Dim loadedAssembly As Assembly = Extensions.GetAssemblyByName(AppDomain.CurrentDomain, assemblyName)

         If loadedAssembly Is Nothing Then

            Dim ex As Exception = Nothing

            Try
               loadedAssembly = Assembly.Load(assemblyName)
            Catch exc As Exception
               ex = exc
            End Try

            ' With throwOnError False, a load failure returns Nothing instead of throwing.
            If loadedAssembly Is Nothing Then

               If throwOnError AndAlso
                     ex IsNot Nothing Then

                  Throw ex

               End If

            End If

         End If

         Return loadedAssembly

      End Function

      ''' <summary>
      ''' Dynamically creates an instance of the class with the
      ''' given name in the given assembly. Uses the arguments
      ''' to determine error handling.
      ''' </summary>
      ''' <param name="assemblyName">name of containing assembly</param>
      ''' <param name="className">name of the class</param>
      ''' <param name="throwOnError">
      ''' if true, throws an exception on error; if false, doesn't throw
      ''' </param>
      ''' <param name="args">any arguments to pass to the constructor</param>
      ''' <returns>
      ''' reference to a newly created class instance, or Nothing if it fails
      ''' to create the instance
      ''' </returns>
      Public Shared Function CreateClassDynamically(assemblyName As String,
            className As String,
            throwOnError As Boolean,
            args As Object()) As Object

         ' The assembly name doubles as the namespace. "Diamond.Common.Utility" and
         ' "IO.FileManager" give "Diamond.Common.Utility.IO.FileManager".
         Dim fullName As String = String.Concat(assemblyName, ".", className)

         ' Load the assembly.
         Dim loadedAssembly As Assembly = LoadAssembly(assemblyName, throwOnError)

         ' With throwOnError True, a failed load has already thrown, so loadedAssembly is set past
         ' this point.
         If loadedAssembly Is Nothing AndAlso Not throwOnError Then

            Return Nothing

         End If

         ' Get the type, not checking case and raising error if load fails.
         Dim classType As Type = loadedAssembly.GetType(fullName, throwOnError, True)

         ' If the type is still not loaded check to see if PS has set the type
         ' for an extension assembly.
         If classType Is Nothing Then

            ' The type lookup above ignores case and throws when throwOnError is True, so this
            ' fallback runs only with throwOnError False.
            Dim assemblyAttribute As CompiledAssemblyAttribute =
                  ProductExtensionAssembly.GetCompiledAssemblyAttribute(loadedAssembly)

            If assemblyAttribute IsNot Nothing Then

               ' Retries under the namespace named by the assembly's CompiledAssembly attribute,
               ' in place of the assembly name.
               classType = loadedAssembly.GetType(String.Concat(assemblyAttribute.AssemblyName, ".", className), throwOnError, True)

            End If

         End If

         ' Past this point classType is set. Without args the instance is created by type name
         ' through the assembly; with args, Activator picks the constructor that fits them.
         If classType Is Nothing AndAlso Not throwOnError Then

            Return Nothing

         End If

         ' Create a new instance of the parent.
         Dim instanceObj = If(args Is Nothing,
               loadedAssembly.CreateInstance(classType.ToString()),
               Activator.CreateInstance(classType, args))

         DebugUtils.Trace("CreateClassDynamically for " & fullName)

         Return instanceObj

      End Function

      ''' <summary>
      ''' Returns a FileManager object for doing concurrent safe
      ''' file operations. The FileManager ensures safe access to
      ''' files accross processes too.
      ''' </summary>
      ''' <returns>a reference to a FileManager object</returns>
      Public Shared Function CreateFileManager() As IFileManager

         ' throwOnError is True, so a missing utility assembly or class throws rather than
         ' returning Nothing.
         Return DirectCast(CreateClassDynamically(
               "Diamond.Common.Utility",
               "IO.FileManager",
               True, Nothing), IFileManager)

      End Function

      ''' <summary>
      ''' Takes the input object and serializes it and loads the
      ''' serialization into an XML document and then saves that
      ''' to the given filename.
      ''' </summary>
      ''' <param name="insObject">object to be serialized</param>
      ''' <param name="fileName">filename to save to</param>
      Public Shared Sub DumpToFile(insObject As IInsObject,
            fileName As String)

         Dim insObj As InsObject = TryCast(insObject, InsObject)

         If insObj IsNot Nothing Then

            ' Serialize to DataContract.
            Dim xmlDoc As New XmlDocument()
            ' Only InsObject instances are written. Any other IInsObject returns without writing a
            ' file.
            xmlDoc.LoadXml(insObj.ToDataContractXML())

            Dim fileManager As IFileManager = CreateFileManager()

            If fileManager IsNot Nothing Then

               fileManager.Save(fileName, xmlDoc)

            Else

               ' This runs only when CreateFileManager returns Nothing.
               xmlDoc.Save(fileName)

            End If

         End If

      End Sub

      ''' <summary>
      ''' Clones an InsObject to produce another InsObject
      ''' </summary>
      ''' <typeparam name="T">type of object being cloned</typeparam>
      ''' <param name="instance">object to be cloned</param>
      ''' <returns>clone of the object</returns>
      Public Shared Function Clone(Of T As {New, InsObject})(instance As InsObject) As T
         ' The clone is rebuilt from XML text, so it shares no objects with instance and holds
         ' only data contract members.
         Dim xml As String = instance.ToDataContractXML()
         Return InsObject.FromDataContract(Of T)(xml)
      End Function

      ''' <summary>
      ''' Clones an InsCollection
      ''' </summary>
      ''' <typeparam name="T">type of collection being cloned</typeparam>
      ''' <param name="c">collection to be cloned</param>
      ''' <returns>clone of the collction</returns>
      Public Shared Function Clone(Of T As {New, InsObject})(c As InsCollection(Of T)) As InsCollection(Of T)
         Dim cClone As New InsCollection(Of T)
         Dim xml As String = c.ToDataContractXML()
         Return cClone.FromDataContract(xml)
      End Function

      ''' <summary>
      ''' Copies the input object by doing the following:
      ''' - serialize objBase
      ''' - create a new object of the  type which is returned at the end of this method       
      ''' - deserialize the xml which populates objBase members into the new created object
      ''' </summary>   
      ''' <param name="instance">The object to be copied</param>
      ''' <returns>The copy</returns>
      Public Shared Function MakeCopy(ByRef instance As Object) As Object

         ' A DataContractSerializer round trip copies only data contract members. Other members
         ' keep their type defaults, because the serializer does not run constructors when it
         ' builds the copy.
         Dim objBaseCopy As Object

         Using memoryStream As New MemoryStream

            ' Perform copy using DataContract serialization
            ' by serializing input into cache and then
            ' deserializing cache to retrieve copy
            Dim serializer As New DataContractSerializer(instance.GetType())
            ' instance is serialized as its runtime type. A Nothing instance throws at GetType.
            serializer.WriteObject(memoryStream, instance)
            ' The stream must be rewound before ReadObject, or it reads from the end.
            memoryStream.Position = 0
            objBaseCopy = serializer.ReadObject(memoryStream)

         End Using

         ' Return the (serious) copy! Not just a pointer
         Return objBaseCopy

      End Function


      ''' <summary>
      ''' Document triggered by enhancement
      ''' W-007632
      ''' Returns an IInsObject copy of the input object.  
      ''' </summary>   
      ''' <param name="instance">The object to be copied</param>
      ''' <param name="clearKeysAndSetIsNew">
      ''' If the parameter is set to true, then the method 
      ''' clearKeysAndSetIsNew will be called after making the copy.
      ''' </param>
      ''' <returns>The copy</returns>
      Public Shared Function MakeCopy(ByRef instance As IInsObject,
                                      clearKeysAndSetIsNew As Boolean) As IInsObject
         ' This MakeCopy method is an overload and is specific to IInsObject.  
         ' It returns a copy as an IInsObject type with or without keys and 
         ' IsNew set to true depending on the value of the clearKeysAndSetIsNew 
         ' parameter.

         Dim newIInsObject As IInsObject
         ' This Object local matches the ByRef Object parameter of the other overload, so the
         ' caller's variable itself is never passed ByRef there.
         Dim objectToClone As Object = instance

         ' Get an exact copy.  Keys and isNew will be maintained.
         newIInsObject = DirectCast(MakeCopy(objectToClone), IInsObject)

         ' Without the flag, the copy keeps the source's keys and IsNew state.
         If clearKeysAndSetIsNew Then
            ' Clear keys and set isNew to true
            newIInsObject.ClearKeysAndSetIsNew()
         End If

         Return newIInsObject

      End Function

      ''' <summary>
      ''' Clears keys and set isNew to true
      ''' </summary>   
      ''' <param name="sourceObject">The IInsObject instance to be cleared of keys and to be set as IsNew = True.</param>
      Public Shared Sub ClearKeysAndSetIsNew(sourceObject As IInsObject)

         ' The logic is as follows:
         ' Step 1: get the IInsObject instance's type via reflection
         ' Step 2: get the DataTable attribute (with its PrimaryKey specification)
         '         and the IgnoreDuringClearKeys attribute for the type
         ' Step 3: iterate through the fields of the type
         ' Step 3.1: if the type is not ignored and the field is a key,
         '           set the field to its default value
         ' Step 3.2: otherwise, if the value is an IInsObject, recursively call
         '           ClearKeysAndSetIsNew for it
         '  
         ' After the iteration has finished, then
         ' Set IInsObject.IsNew = True

         Dim instanceType As System.Type = sourceObject.GetType()

         ' This is Nothing when the type has no DataTable attribute. IsKeyField then treats only
         ' package part number fields as keys.
         Dim tableAttribute As DataTableAttribute = Cache.DataTableAttribute(instanceType)

         Dim ignoreAttribute As IgnoreDuringClearKeysAttribute =
               Cache.IgnoreDuringClearKeysAttribute(instanceType)

         Dim fields As IEnumerable(Of ExtendedMemberInfo) = Cache.Fields(instanceType)

         ' Iterate through the fields of the instance
         If fields?.Count > 0 Then
            For Each field As ExtendedMemberInfo In fields
               ' When the type carries IgnoreDuringClearKeys, no key is cleared at this level, but
               ' child IInsObject values are still cleared. Key fields get a new default instance
               ' of their type, or an empty string for a String key; for example, 0 for an
               ' Integer key.
               If ignoreAttribute Is Nothing _
                     AndAlso IsKeyField(tableAttribute, field) Then
                  ' If the value is a key, then set it to default
                  field.Setter.Invoke(sourceObject, If(field.FieldType Is GetType(String), String.Empty, Activator.CreateInstance(field.FieldType)))
               Else
                  ' If the value is sub-InsObject, then recursively clear key for it
                  If Not instanceType.IsPrimitive Then
                     ' Key fields are reset and not descended into. Every other field whose value
                     ' is an IInsObject is cleared in turn.
                     Dim childObject As IInsObject = TryCast(field.Getter.Invoke(sourceObject), IInsObject)
                     childObject?.ClearKeysAndSetIsNew()
                  End If
               End If
            Next
         End If

         ' If the source object is an descendant of InsObject, then set IsNew to 
         ' true using the InsObject.SetIsNewAndChangedValue mehtod
         Dim sourceInsObject As InsObject = TryCast(sourceObject, InsObject)
         ' Only InsObject descendants get IsNew set here. Other IInsObject implementations keep
         ' their flag.
         If sourceInsObject IsNot Nothing Then
            ' True also marks the object as changed.
            Dim setChangedValueAsWell As Boolean = True
            sourceInsObject.SetIsNewAndChangedValue(setChangedValueAsWell)
         End If
      End Sub

      ''' <summary>
      ''' Makes a copy of the given object. The caller specifies the type of the object
      ''' to be returned. If the input object is an instance of the given type, then
      ''' the perfomance of the operation is better. Otherwise, MakeCopy() returns
      ''' an object whose type matches that of the input object, and the match is done
      ''' at a field basis.
      ''' </summary>
      ''' <param name="instance">object to be copied</param>
      ''' <param name="returnType">destination type</param>
      ''' <returns>copied object of the given type</returns>
      Public Shared Function MakeCopy(ByRef instance As Object,
            returnType As Type) As Object

         ' The copy is created first, so a type with no cached fields still yields a new, unfilled
         ' instance.
         Dim copy As Object = Utility.CreateInstance(returnType)

         Dim instanceType As Type = instance.GetType()

         Dim fields = Cache.Fields(instanceType)
         ' Destination fields are looked up by name in this dictionary.
         Dim destinationFields = Cache.AllFields(returnType)

         If fields Is Nothing OrElse
               destinationFields Is Nothing Then

            Return copy

         End If

         For Each sourceField As ExtendedMemberInfo In fields

            ' Find the matching cached member for the return type.
            Dim destinationField As ExtendedMemberInfo = Nothing
            destinationFields.TryGetValue(sourceField.Name, destinationField)

            If destinationField Is Nothing Then

               ' Did not find a match, so move onto the next member.
               ' We can still do this because fields contains ALL the
               ' cached fields, not just the exposed ones from the
               ' starting InsObject level.
               Continue For

            End If

            ' Only identity or reference widening passes. For example, Integer to Object is copied
            ' but Integer to Long is skipped, because IsAssignableFrom applies no numeric
            ' conversion.
            If Not destinationField.FieldType.IsAssignableFrom(sourceField.FieldType) Then

               ' The field type returned by the getter is not assignable to
               ' the field type the setter will set, so move on to the next field.
               Continue For

            End If

            Dim value = sourceField.Getter.Invoke(instance)

            ' Nothing values are skipped, so the destination field keeps the value it had after
            ' creation. ICloneable values are cloned; for example, arrays get a shallow copy and
            ' strings return the same instance. Other references are shared with the source.
            If value IsNot Nothing Then

               ' Conditionally do a deep copy by first checking to see if the field
               ' type is cloneable. If not, don't try to clone it.
               destinationField.Setter.Invoke(copy, If(value.GetType().GetInterface("ICloneable") Is Nothing,
                     value,
                     DirectCast(value, ICloneable).Clone()))

            End If

         Next

         Return copy

      End Function


      ''' <summary>
      ''' Method added for FB 4594
      ''' Purpose is to fill (copy) all maintainable fields from Source Instance ( Appinmcntl) to Destination Instance (Tempincmntl).
      ''' There are two obvious applications for populating the Tempincmntl structure:
      ''' 1) To re-populate the Appincmntl structure after it has been updated.
      ''' 2) To pass vaulues (from ClmsAppinmcntl or ClmsTempincmntl to clmsAppinmcntl or ClmsTempincmntl)
      ''' </summary>
      ''' <param name="destinationObject">Object to fill (copy into). Only fill (copy into) NON-KEY fields of derivations of InsObject.
      ''' If Nothing for destinationObject, create a new destinationObject of sourceObject type.
      ''' </param>
      ''' <param name="sourceObject">Object to fill from (copy from). At completion, do a deep copy of sourceObject's 
      ''' maintainable properties into destinationObject.</param>
      ''' <param name="replaceKeys">Optional - if True, copy keys from sourceObject into destinationObject.</param>
      Public Shared Sub Fill(destinationObject As Object, sourceObject As Object, Optional replaceKeys As Boolean = False)

         Dim _sourceType As System.Type = sourceObject.GetType()

         ' destinationObject is passed ByVal, so an instance created here is not returned to the
         ' caller.
         If destinationObject Is Nothing Then

            ' destination object is nothing, so create a new instance of the source object type.
            destinationObject = Utility.CreateInstance(_sourceType)

         End If

         Dim destinationType As System.Type = destinationObject.GetType()

         Dim _sourceFields As IEnumerable(Of ExtendedMemberInfo) = Cache.Fields(_sourceType)

         ' A source type without cached fields leaves the destination untouched.
         If _sourceFields Is Nothing Then

            Return

         End If

         ' In order to fill/populate a destinationObject, do a copy of all maintainable fields (properties) from sourceObject
         ' In essence, logic is:
         ' foreach Datatable Field in sourceObject that is not a primary key (the method, IsKeyField, determines if the field is a DataTable primary key)
         '     Do a deep copy of the sourceObject field value into destinationObject.
         '
         ' Example code:
         ' 
         ' Do a deep copy of Itemserialnumber.Policynum value from sourceObject into destinationObject.
         '       - enumerate through maintainable inscollection, Appitem (which is of form, clmsappinmcntl.Appitem(x))
         '          - Determine Appitem's primary key field, Itmstamp.
         '        - copy instance data for:
         '                - Appitem(x).itmstamp to Appitem(y)
         '             -  Appitem(x).serialnum.policynum to Appitem(y).serialnum.policynum is a copy of deep class
         '         - then copy the maintainable properties in Appitem(x) to Appitem(y) - "Deep copy".

         If Not replaceKeys Then

            ' Keys and the IsNew field are skipped only when replaceKeys is False. The key list
            ' comes from the source type's DataTable attribute.
            Dim tableAttribute As DataTableAttribute = Cache.DataTableAttribute(_sourceType)

            _sourceFields = _sourceFields.
                  Where(Function(x) Not IsKeyField(tableAttribute, x) AndAlso
                                    Not x.IsIsNewField)

         End If

         For Each _sourceField As ExtendedMemberInfo In _sourceFields

            ' Fields are matched by name. A name missing from the destination type is skipped.
            Dim _destinationField As ExtendedMemberInfo = Cache.Field(destinationType, _sourceField.Name)

            If _destinationField Is Nothing Then

               Continue For

            End If

            Dim _value = _sourceField.Getter.Invoke(sourceObject)

            If _value IsNot Nothing Then

               ' The test uses the runtime type of the value, found by its simple interface name.
               ' After the nested fill, the field itself is still assigned the source value
               ' further down.
               If _value.GetType()?.GetInterface("IInsObject") IsNot Nothing Then

                  ' This call uses the default replaceKeys = False, so keys of nested objects are
                  ' never copied, even when the caller asked for keys at the top level.
                  Fill(_destinationField.Getter.Invoke(destinationObject), _value)

               End If

               ' Technically, the setter will be invoked again, but using reflection, for a field,
               ' the setter isn't invoked. We still need to try to set it again though for
               ' fields in case a destinationObject was created.
               _destinationField.SafeSetterInvoke(destinationObject, _value)

            End If

         Next

      End Sub

      ''' <summary>
      ''' This method exists for performance improvenment on bigger collection creations. It is based on destinationObject which already exists in memory and the Fill method.
      ''' Several modifications necessary to original source code of Fill. It was departed from the original Fill method.
      ''' Purpose is to copy/fill/populate only the dataobject collection itself. This prevents the memory location from changing to isnew = true
      ''' All maintainable fields (properties) from Source Instance ( Appinmcntl) to Destination Instance (Tempincmntl).
      ''' There are two obvious applications for populating the Tempincmntl structure:
      ''' 1) To re-populate the Appincmntl structure after it has been updated.
      ''' 2) To pass vaulues (from ClmsAppinmcntl or ClmsTempincmntl to clmsAppinmcntl or ClmsTempincmntl)
      ''' </summary>
      ''' <param name="destinationObject">Object to fill (copy into). Only fill (copy into) NON-KEY fields of derivations of InsObject.
      ''' If Nothing for destinationObject, create a new destinationObject of sourceObject type.
      ''' </param>
      ''' <param name="sourceObject">Object to fill from (copy from). At completion, do a deep copy of sourceObject's 
      ''' maintainable properties into destinationObject.</param>
      ''' <param name="replaceKeys">Optional - if True, copy keys from sourceObject into destinationObject.</param>
      Public Shared Sub FillKeepDeepMemoryLocation(destinationObject As Object, sourceObject As Object, Optional replaceKeys As Boolean = False)

         Dim _sourceType As System.Type = sourceObject.GetType()

         ' Fields are read before any destination is created, so a source type without cached
         ' fields returns without creating anything.
         Dim _sourceFields As IEnumerable(Of ExtendedMemberInfo) = Cache.Fields(_sourceType)

         If _sourceFields Is Nothing Then

            Return

         End If

         If destinationObject Is Nothing Then

            ' destination object is nothing, so create a new instance of the source object type.
            destinationObject = Utility.CreateInstance(_sourceType)

         End If

         Dim destinationType As System.Type = destinationObject.GetType()

         Dim _insObjectInterfaceType As System.Type = GetType(IInsObject)

         ' In order to fill/populate a destinationObject, do a copy of all maintainable fields (properties) from sourceObject
         ' In essence, logic is:
         ' foreach Datatable Field in sourceObject that is not a primary key (the method, IsKeyField, determines if the field is a DataTable primary key)
         '     Do a deep copy of the sourceObject field value into destinationObject.
         '
         ' Example code:
         ' 
         ' Do a deep copy of Itemserialnumber.Policynum value from sourceObject into destinationObject.
         '       - enumerate through maintainable inscollection, Appitem (which is of form, clmsappinmcntl.Appitem(x))
         '          - Determine Appitem's primary key field, Itmstamp.
         '        - copy instance data for:
         '                - Appitem(x).itmstamp to Appitem(y)
         '             -  Appitem(x).serialnum.policynum to Appitem(y).serialnum.policynum is a copy of deep class
         '         - then copy the maintainable properties in Appitem(x) to Appitem(y) - "Deep copy".

         If Not replaceKeys Then

            Dim tableAttribute As DataTableAttribute = Cache.DataTableAttribute(_sourceType)

            _sourceFields = _sourceFields.
                  Where(Function(x) Not IsKeyField(tableAttribute, x) AndAlso
                                    Not x.IsIsNewField)

         End If

         For Each _sourceField As ExtendedMemberInfo In _sourceFields

            Dim _destinationField As ExtendedMemberInfo = Cache.Field(destinationType, _sourceField.Name)

            If _destinationField Is Nothing Then

               Continue For

            End If

            Dim _value = _sourceField.Getter.Invoke(sourceObject)

            ' Unlike Fill, this decides by the declared field type. An IInsObject held in a field
            ' declared as Object is therefore assigned directly instead of being filled.
            If _value IsNot Nothing _
                  AndAlso _insObjectInterfaceType.IsAssignableFrom(_sourceField.FieldType) Then

               ' An existing child is filled in place, so references to it held elsewhere see the
               ' new values.
               Dim _destinationFieldValue As Object = _destinationField.Getter.Invoke(destinationObject)

               Dim _destinationObject As IInsObject

               If _destinationFieldValue IsNot Nothing Then

                  _destinationObject = TryCast(_destinationFieldValue, IInsObject)

               Else

                  ' Very important for message detail collection se don the tempincmntl
                  ' Destination is null so create it. But not as (new DataFieldObject) but based on the sourceobjects fields
                  ' in order to keep the same deep memory location
                  _destinationFieldValue = Utility.CreateInstance(_destinationField.FieldType)
                  ' A newly created child is stored before it is filled. It is the same reference,
                  ' so the fill below lands in the stored object.
                  _destinationObject = TryCast(_destinationFieldValue, IInsObject)

                  ' Fill object (copy it)
                  _destinationField.SafeSetterInvoke(destinationObject, _destinationObject)

               End If

               ' If the destination child is not an IInsObject, the field is left as it is.
               If _destinationObject Is Nothing Then
                  ' If the value is not ObjectBase instance, skip it.
                  Continue For
               End If

               ' replaceKeys is passed on, so nested keys follow the caller's choice.
               _destinationObject.FillKeepDeepMemoryLocation(_value, replaceKeys)

            Else

               ' Technically, the setter will be invoked again, but using reflection, for a field,
               ' the setter isn't invoked. We still need to try to set it again though for
               ' fields in case a destinationObject was created.
               _destinationField.SafeSetterInvoke(destinationObject, _value)

            End If
         Next

         ' ______________________________________________________________________
         ' For this overload the memory location itself is not influenced and must be kept.
         ' Other overload is just changing all the values. No need for reset of
         ' isnew flag either, this was already done for the original destinationObject in consumer class calling method through insobject.fill
         ' ______________________________________________________________________

      End Sub

      Private Shared Sub SetIsChangedValue(destinationObject As Object,
            changed As Boolean)

         Dim destinationInsObject As InsObject = TryCast(destinationObject, InsObject)

         If destinationInsObject IsNot Nothing Then

            destinationInsObject.SetIsChangedValue(changed)

         End If

      End Sub

      Private Shared Function IsKeyField(tableAttribute As DataTableAttribute, ByVal field As ExtendedMemberInfo) As Boolean

         If field Is Nothing Then

            Return False

         End If

         ' Package part number fields always count as keys, even when the type has no DataTable
         ' attribute.
         If field.IsPackagePartNumField Then

            Return True

         End If

         If tableAttribute IsNot Nothing Then

            Dim fieldName As String = field.DataFieldAttribute?.FieldName

            ' Matching uses the DataField attribute's FieldName, not the member name, and ignores
            ' case, so "ITMSTAMP" matches a primary key entry "Itmstamp". A field without a
            ' DataField attribute is never a key here.
            Return fieldName IsNot Nothing _
               AndAlso tableAttribute.PrimaryKey.Contains(fieldName, StringComparer.OrdinalIgnoreCase)

         End If

         ' Without a DataTable attribute, only package part number fields are keys.
         Return False

      End Function

      Public Shared Function GetIInsObject(obj As Object) As IInsObject

         If ImplementsIInsObject(obj) Then

            Return DirectCast(obj, IInsObject)

         End If

         Return Nothing

      End Function

      Public Shared Function ImplementsIInsObject(obj As Object) As Boolean

         Return (obj IsNot Nothing AndAlso
                 TypeOf obj Is IInsObject)

      End Function

      ''' <summary>
      ''' Nothing counts as empty, so the match functions treat a missing argument list like an
      ''' empty one.
      ''' </summary>
      Private Shared Function IsEmptyArray(arr As System.Array) As Boolean

         If arr IsNot Nothing Then

            Return (arr.Length = 0)

         Else

            Return True

         End If

      End Function

      ''' <summary>
      ''' A method matches only when the argument count equals its parameter count and every
      ''' argument converts to its parameter type.
      ''' </summary>
      Private Shared Function MethodIsMatch(mi As MethodInfo,
            ByRef arrParms() As Object) As Boolean

         ' Must match arguments, so get the parameters
         ' so we can check them
         Dim params() As ParameterInfo = mi.GetParameters()

         ' IsEmptyArray counts Nothing as empty, so a missing argument list matches only a method
         ' with no parameters.
         If IsEmptyArray(arrParms) Then

            ' BOTH no arguments given and method takes no arguments,
            ' so it is a match
            If IsEmptyArray(params) Then

               Return True

            Else

               Return False

            End If

         Else
            ' Arguments were given to the type
            ' Make sure method takes no arguments
            If IsEmptyArray(params) Then

               ' Method takes no arguments and arguments were given
               ' so do not match
               Return False

            Else
               ' Both arguments were given and the method takes
               ' arguments. Check if argument counts Match
               If params.Length = arrParms.Length Then

                  ' Argument counts match
                  Dim arrConvertedParms() As Object = New Object(arrParms.Length - 1) {}
                  Dim lIndex As Integer

                  For lIndex = 0 To arrParms.Length - 1

                     Try

                        ' Try to convert the arg to the param
                        arrConvertedParms(lIndex) = ForgivingChangeType(
                           arrParms(lIndex),
                           params(lIndex).ParameterType)

                     Catch ex As Exception

                        Exit For

                     End Try

                  Next

                  ' This is the same completion test as in PropertyIsMatch. arrParms is replaced
                  ' by the converted values only on a full match; otherwise it is left as given.
                  If lIndex >= arrParms.Length Then

                     ' All the arguments converted to the parameters,
                     ' so reassign them and return that they Match
                     arrParms = arrConvertedParms
                     Return True

                  Else

                     ' Failed to convert some of the arguments to the 
                     ' parameter types, so do not match
                     Return False

                  End If

               Else

                  ' Argument counts do not Match, so failure
                  Return False

               End If

            End If

         End If

      End Function

      Private Shared Function PropertyIsMatch(pi As PropertyInfo,
            ByRef arrParms() As Object,
            ByRef isIList As Boolean) As Boolean

         Dim params() As ParameterInfo = pi.GetIndexParameters()

         If IsEmptyArray(arrParms) Then

            If IsEmptyArray(params) Then

               isIList = False
               Return True

            Else

               Return False

            End If

         Else

            ' Must have array index for collections
            If IsEmptyArray(params) Then

               ' No array index was given, so now test to see if the 
               ' property returns an IList object, and if so, try
               ' to convert its index to an integer. (Could try to
               ' convert to string later.)
               If GetType(IList).IsAssignableFrom(pi.PropertyType) And
                   arrParms.Length = 1 Then

                  ' A plain property that returns an IList accepts a single index. For "Items(2)"
                  ' the property is read without arguments, and isIList tells the caller to take
                  ' element 2 afterwards. CInt throws on text like "x", and GetMemberInfo catches
                  ' that.
                  Dim arrNew() As Object = New Object(0) {}
                  arrNew(0) = CInt(arrParms(0))
                  arrParms = arrNew
                  isIList = True
                  Return True

               Else

                  Return False

               End If

            Else

               ' Array index parameters defined so the number
               ' of parameters must match the number of arguments
               ' given
               If params.Length = arrParms.Length Then

                  ' Lengths match
                  Dim arrConvertedParms() As Object = New Object(arrParms.Length - 1) {}
                  Dim lIndex As Integer

                  For lIndex = 0 To arrParms.Length - 1

                     Try

                        ' Try to convert the arg to the param
                        arrConvertedParms(lIndex) = ForgivingChangeType(
                           arrParms(lIndex),
                           params(lIndex).ParameterType)

                     Catch e As Exception

                        Exit For

                     End Try

                  Next

                  ' lIndex equals arrParms.Length only when the loop ran to the end. An Exit For
                  ' after a failure on the second of three arguments leaves it at 1.
                  If lIndex >= arrParms.Length Then

                     ' All the arguments converted to the parameters,
                     ' so reassign them and return that they Match
                     arrParms = arrConvertedParms
                     isIList = False
                     Return True

                  Else

                     ' Failed to convert some of the arguments to the 
                     ' parameter types, so do not match
                     Return False

                  End If

               Else

                  ' Number of parameters is not the same as the number
                  ' of arguments, so fails
                  Return False

               End If

            End If

         End If

      End Function

      ''' <summary>
      ''' Changes the value into the specified type, and returns the result
      ''' </summary>
      ''' <param name="value">Value to be converted</param>
      ''' <param name="targetType">Type to convert to</param>
      ''' <returns>value after it was converted into the specified type</returns>
      ''' <remarks>This throws an Exception if an error happened.</remarks>
      Private Shared Function ForgivingChangeType(
            value As Object,
            targetType As System.Type) As Object

         ' This overload always throws on failure. The match functions rely on that to reject a
         ' candidate.
         Return ForgivingChangeType(value, targetType, True)

      End Function

      ''' <summary>
      ''' Changes the value into the specified type, and returns the result
      ''' </summary>
      ''' <param name="value">Value to be converted</param>
      ''' <param name="targetType">Type to convert to</param>
      ''' <param name="throwException">Throw exception if error happened</param>
      ''' <returns>value after it was converted into the specified type</returns>
      Private Shared Function ForgivingChangeType(
            value As Object,
            targetType As System.Type,
            throwException As Boolean) As Object

         Dim returnValue As Object = Nothing

         Try

            ' A Nothing value returns Nothing without any error.
            If value IsNot Nothing Then

               ' Enums are parsed from the value's text, ignoring case, so both "active" and "2"
               ' can convert. Other types go through Convert.ChangeType, which requires
               ' IConvertible.
               If GetType([Enum]).IsAssignableFrom(targetType) Then

                  returnValue = [Enum].Parse(targetType, value.ToString(), True)

               Else

                  returnValue = Convert.ChangeType(value, targetType)

               End If

            End If

         Catch e As Exception

            ' value cannot be Nothing here, because both conversions sit inside the null check.
            If throwException Then

               ' When we throw the error, make sure to indicate what the error actually was via the inner exception.
               Throw New Exception(String.Concat("Unable to convert value '",
                                                 value.ToString(),
                                                 "' to target type ",
                                                 targetType.FullName,
                                                 "!"), e)

            Else

               returnValue = Nothing

            End If

         End Try

         Return returnValue

      End Function

      Private Shared Function FieldIsMatch(
            fi As FieldInfo,
            ByRef arrParms() As Object,
            ByRef isIList As Boolean) As Boolean

         ' A field takes either no arguments or exactly one index when the field type is an IList.
         ' Any other argument count does not match.
         If IsEmptyArray(arrParms) Then

            isIList = False
            Return True

         Else

            ' Must have array index for collections
            If arrParms.Length = 1 Then

               If GetType(IList).IsAssignableFrom(fi.FieldType) Then

                  Dim arrNew() As Object = New Object(0) {}
                  arrNew(0) = CInt(arrParms(0))
                  arrParms = arrNew
                  isIList = True
                  Return True

               End If

            End If

            Return False

         End If

      End Function

      Private Shared Function MemberIsMatch(mi As MemberInfo,
            ByRef arrParms() As Object,
            ByRef isIList As Boolean) As Boolean

         Select Case mi.MemberType

            Case MemberTypes.Property

               Return PropertyIsMatch(DirectCast(mi, PropertyInfo), arrParms, isIList)

            Case MemberTypes.Field

               Return FieldIsMatch(DirectCast(mi, FieldInfo), arrParms, isIList)

            Case MemberTypes.Method

               ' Methods are never indexed as lists.
               isIList = False
               Return MethodIsMatch(DirectCast(mi, MethodInfo), arrParms)

            Case Else

               Return False

         End Select

      End Function

      Private Shared Function PickMember(
            mi() As MemberInfo,
            ByRef arrParms() As Object,
            ByRef isIList As Boolean) As MemberInfo

         Dim miFound As MemberInfo = Nothing

         If mi.Length > 0 Then

            If mi.Length > 1 Then

               Dim lIndex As Integer

               ' The first member that matches wins, in the order GetMember returns them, and
               ' reflection does not guarantee that order.
               For lIndex = 0 To mi.Length - 1

                  If MemberIsMatch(mi(lIndex), arrParms, isIList) Then

                     Exit For

                  End If

               Next

               ' lIndex reaches mi.Length only when no member matched.
               If lIndex < mi.Length Then

                  miFound = mi(lIndex)

               End If

            Else

               ' Only one was found, if it matches
               ' use it
               If MemberIsMatch(mi(0), arrParms, isIList) Then

                  miFound = mi(0)

               End If

            End If

         End If

         Return miFound

      End Function

      Private Shared Function GetMemberInfo(
            o As Object,
            sMember As String) As MemberInfo

         Dim bIsList As Boolean
         Dim arrParms As Object() = Nothing

         Return GetMemberInfo(o, sMember, bIsList, arrParms)

      End Function

      Private Shared Function GetMemberInfo(o As Object,
                                            sMember As String,
                                            ByRef bIsIList As Boolean,
                                            ByRef arrParms As Object()) As MemberInfo

         Dim miFound As MemberInfo

         Try

            Dim lStartIndex As Integer
            Dim lEndIndex As Integer
            Dim sMemberName As String
            Dim oType As System.Type = o.GetType()

            ' Better parse of index, now can parse strings containing commas which were
            ' not handled before
            lStartIndex = sMember.IndexOf("(")

            ' "Items(3)" gives the name "Items" and the arguments {"3"}. "Cell(1, 2)" gives {"1",
            ' " 2"}, because only the whole argument text is trimmed, not each piece. A "(" with
            ' no ")" makes Substring throw, and the Catch turns that into Nothing.
            If lStartIndex = -1 Then

               arrParms = Nothing
               sMemberName = sMember.Trim()

            Else

               sMemberName = sMember.Substring(0, lStartIndex).Trim()
               lEndIndex = sMember.IndexOf(")", lStartIndex)
               lStartIndex += 1
               Dim sParams As String = sMember.Substring(lStartIndex, lEndIndex - lStartIndex).Trim()
               arrParms = sParams.Split(","c)

            End If

            ' The lookup ignores case and includes non-public instance members, so "items" finds
            ' Items. Static members are never found. Same-named members and overloads are resolved
            ' by PickMember against the arguments.
            miFound = PickMember(oType.GetMember(sMemberName,
                                                 BindingFlags.IgnoreCase Or
                                                    BindingFlags.Instance Or
                                                    BindingFlags.Public Or
                                                    BindingFlags.NonPublic),
                                 arrParms,
                                 bIsIList)

         Catch ex As Exception

            ' Errors are traced and reported the same way as a missing member.
            DebugUtils.TraceException(ex, "", True)

            miFound = Nothing

         End Try

         Return miFound

      End Function

      ''' <summary>
      ''' Analyzes the given member name and returns the declared value
      ''' </summary>
      ''' <param name="o">object that has the member</param>
      ''' <param name="sMember">name of the member, optionally indexed</param>
      ''' <returns>declared value of the member, or Nothing if not found or error</returns>
      Public Shared Function GetMemberValue(o As Object, sMember As String) As Object

         Dim memberValue As Object = Nothing
         Dim found As MemberInfo
         Dim bIsIList As Boolean

         Try

            Dim arrParms As Object() = Nothing

            found = GetMemberInfo(o, sMember, bIsIList, arrParms)

            If found IsNot Nothing Then

               Select Case found.MemberType

                  Case MemberTypes.Property

                     ' For a list match the property is read without arguments, and the index is
                     ' applied further down.
                     If bIsIList Then

                        memberValue = DirectCast(found, PropertyInfo).GetValue(o, Nothing)

                     Else

                        If IsEmptyArray(arrParms) Then

                           memberValue = DirectCast(found, PropertyInfo).GetValue(o, Nothing)

                        Else

                           memberValue = DirectCast(found, PropertyInfo).GetValue(o, arrParms)

                        End If

                     End If

                  Case MemberTypes.Field

                     memberValue = DirectCast(found, FieldInfo).GetValue(o)

                  Case MemberTypes.Method

                     If IsEmptyArray(arrParms) Then

                        memberValue = DirectCast(found, MethodInfo).Invoke(o, Nothing)

                     Else

                        memberValue = DirectCast(found, MethodInfo).Invoke(o, arrParms)

                     End If

               End Select

               ' If found a member and if it is a collection
               ' and it was indexed, reparse the named member 
               ' to get the index.
               If bIsIList AndAlso memberValue IsNot Nothing Then

                  ' If this code is reached then the member
                  ' is an IList and an array index was given
                  Dim ilMember As IList = DirectCast(memberValue, IList)
                  ' arrParms(0) was already made an Integer when the member was matched.
                  Dim lIndex As Integer = CInt(arrParms(0))

                  ' An index past the end gives Nothing; for example, "Items(5)" on a three-item
                  ' list. Any exception the list throws ends in the Catch and also gives Nothing.
                  If lIndex < ilMember.Count Then

                     memberValue = ilMember(lIndex)

                  Else

                     memberValue = Nothing

                  End If

                  ilMember = Nothing

               End If

            End If

         Catch ex As Exception

            ' Failures are traced and returned as Nothing, so callers cannot tell an error apart
            ' from a missing or Nothing member.
            DebugUtils.TraceException(ex, "", True)

            memberValue = Nothing

         End Try

         Return memberValue

      End Function

      ''' <summary>
      ''' This method takes a string listing the name of an object's member (child object,
      ''' property, function with no arguments, or member data object) and finds the value of the 
      ''' member.  The string name may include a reference to one of the member's members, such as
      ''' the Name property of a MBR_Cv_Info child class of a clmsGenericMbr object.
      ''' String names are in the form [member1].[member2].[member3].etc.  Each member name
      ''' may optionally include an index indicator, such as [member1].[member2](3).[member3],
      ''' which references the 4th (zero-based index = 3) member in the member2 collection. Any 
      ''' member that requires an index must be a .Net or Ralrolor collection class.  
      ''' Supported collection classes are IList derived classes, Ralrolor InsCollection 
      ''' generic class, and Ralrolor Datatable Container class.  Use of the string allows any
      ''' member to be found without knowing the stucture of the object beforehand.  
      ''' For example, a message editor that displays a user property can use a string like 
      ''' clms_Baseclass.Diaryprocincl.Optlimit which displays the optlimit field inside the
      ''' Diaryprocincl child class inside the Diamond baseclass object.
      ''' </summary>   
      ''' <param name="oBase">The object whose member value is searched</param>
      ''' <param name="sValueStr">
      ''' A string containing a reference to an object member
      ''' </param>
      ''' <param name="defaultVal">Value returned if the member value is not found</param>
      Public Shared Function ParseToValue(
            oBase As Object,
            sValueStr As String,
            Optional bNiceAutoInc As Boolean = True,
            Optional defaultVal As Object = Nothing) As Object

         ' Convert value string into an array by splitting at .'s
         If Not String.IsNullOrEmpty(sValueStr) Then

            ' The path is split on every ".", so an argument that contains a dot, such as
            ' "Rate(1.5)", is split as well.
            Dim arrProperty As String() = sValueStr.Split("."c)

            For Each sProperty As String In arrProperty

               oBase = GetMemberValue(oBase, sProperty)

               ' The walk stops at the first Nothing, so a missing member and a member whose value
               ' is Nothing look the same to the caller.
               If oBase Is Nothing Then

                  Exit For

               End If

            Next

         End If

         ' See if the defaultval was set.
         If oBase Is Nothing AndAlso defaultVal IsNot Nothing Then

            ' defaultVal replaces only a Nothing result. An empty path returns oBase unchanged.
            oBase = defaultVal

         End If

         Return oBase

      End Function

      ''' <summary>
      ''' This method takes a string listing the name of an object's member (child object,
      ''' property, function with no arguments, or member data object) and sets the value of the 
      ''' member.  The string name may include a reference to one of the member's members, such as
      ''' the Name property of a MBR_Cv_Info child class of a clmsGenericMbr object.
      ''' String names are in the form [member1].[member2].[member3].etc.  Each member name
      ''' may optionally include an index indicator, such as [member1].[member2](3).[member3],
      ''' which references the 4th (zero-based index = 3) member in the member2 collection. Any 
      ''' member that requires an index must be a .Net or Ralrolor collection class.  
      ''' Supported collection classes are IList derived classes, Ralrolor InsCollection 
      ''' generic class, and Ralrolor Datatable Container class.  Use of the string allows any
      ''' member to be found without knowing the stucture of the object beforehand.  
      ''' For example, a message editor that displays a user property can use a string like 
      ''' clms_Baseclass.Diaryprocincl.Optlimit which displays the optlimit field inside the
      ''' Diaryprocincl child class inside the Diamond baseclass object.
      ''' </summary>    
      ''' <returns>Returns true if value was set successfully.</returns>
      ''' <remarks>Set value may not work if the member's setter function has backend processing.  For
      ''' example, if the backend code of a setter function converts a string to upper case, using
      ''' SetValue will not perform the conversion.  Therefore this function should only be used
      ''' on members that are numbers or strings or that do not have backend code in their setter 
      ''' functions.</remarks>
      Public Shared Function SetValue(
            oBase As Object,
            valueStr As String,
            newValue As Object) As Boolean

         Dim blnReturn As Boolean = False

         ' In Visual Basic a Nothing string compares equal to "", so a Nothing path also returns
         ' False here.
         If valueStr = "" Then

            Return blnReturn

         End If

         ' Convert value string into an array by splitting at .'s
         Dim arrProperty As String() = valueStr.Split("."c)

         Dim iDex As Integer
         ' A one-segment path skips this loop and leaves iDex at 0. For "A.B.C" the loop reads A,
         ' then B, and ends with iDex = 2. The member set below is therefore always the last
         ' segment, on the object the earlier segments lead to.
         If arrProperty.Length > 1 Then
            ' Parse for children up to comparing to 2nd to last becuse want
            ' to set value of last one and need its parent first
            For iDex = 0 To arrProperty.Length - 2

               oBase = GetMemberValue(oBase, arrProperty(iDex))

               If oBase Is Nothing Then

                  Exit For

               End If

            Next

         End If

         ' Make sure found parent member at this point
         If oBase IsNot Nothing Then
            ' Get member information for member to change
            Dim arrParms As Object() = Nothing
            Dim isIList As Boolean
            ' iDex points at the last path segment here. If the walk stopped early, oBase is
            ' Nothing and this line is not reached.
            Dim foundMember As MemberInfo = GetMemberInfo(oBase, arrProperty(iDex), isIList, arrParms)

            If foundMember IsNot Nothing Then
               ' See if we are setting a property on an InsObject.
               Dim isInsObject As Boolean = GetType(InsObject).IsAssignableFrom(foundMember.ReflectedType)

               ' isInsObject comes from ReflectedType, the type the member was looked up on. Every
               ' property of an InsObject-derived parent is therefore assigned without conversion,
               ' and newValue must already fit the property type.
               Select Case foundMember.MemberType

                  Case MemberTypes.Property
                     ' If it is an array or if it is an InsObject
                     ' then set it without converting, otherwise convert
                     ' to native type.
                     If isIList AndAlso Not IsEmptyArray(arrParms) OrElse
                           isInsObject Then

                        ' Set on an IList member does not use the new
                        ' value converting to the native type
                        If isIList Then
                           DirectCast(DirectCast(foundMember, PropertyInfo).GetValue(oBase, Nothing), IList)(CInt(arrParms(0))) = newValue
                        Else
                           DirectCast(foundMember, PropertyInfo).SetValue(oBase, newValue, arrParms)
                        End If

                     Else

                        ' Other properties get newValue through its string form, converted to the
                        ' property type. Any value whose ToString gives a convertible text is
                        ' accepted.
                        If newValue IsNot Nothing Then
                           newValue = _Shared.ConvertStringToNativeValue(newValue.ToString(), DirectCast(foundMember, PropertyInfo).PropertyType)
                        End If

                        DirectCast(foundMember, PropertyInfo).SetValue(oBase, newValue, arrParms)

                     End If

                     ' Only properties and fields can be set. A path that ends in a method leaves
                     ' blnReturn False.
                     blnReturn = True

                  ' Index arguments in the last segment play no part for fields. Conversion errors
                  ' from ChangeType are not caught in this method and reach the caller.
                  Case MemberTypes.Field
                     ' Set on a simple field member converts
                     ' value to native type before setting on the object
                     newValue = System.Convert.ChangeType(newValue, DirectCast(foundMember, FieldInfo).FieldType)

                     DirectCast(foundMember, FieldInfo).SetValue(oBase, newValue)

                     blnReturn = True

               End Select

            End If

         End If

         Return blnReturn

      End Function

      ''' <summary>
      ''' Gets an array of coverage code Ids from the given input collection of coverages
      ''' </summary>
      ''' <param name="coverages">collection of coverages</param>
      ''' <returns>array of coverage codes for the input coverages</returns>
      Public Shared Function GenerateCoverageCodeIds(
            coverages As InsCollection(Of Coverage)) _
         As Integer()

         ' Codes keep the collection's order and duplicates. An empty collection gives an empty
         ' array.
         Dim coverageCodeIds As New List(Of Integer)

         For Each coverage As Coverage In coverages

            coverageCodeIds.Add(coverage.CoverageCodeId)

         Next

         Return coverageCodeIds.ToArray()

      End Function

   End Class

End Namespace
