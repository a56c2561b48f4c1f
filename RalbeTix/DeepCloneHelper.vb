Imports System.Reflection

Friend Class DeepCloneHelper
    Public Shared Function DeepClone(Of T)(ByVal obj As T) As T
        ' Only a null at the top level throws. Nested null fields and elements are allowed.
        If obj Is Nothing Then Throw New ArgumentNullException("Object is null")
        Return CType(CloneProcedure(obj, New Runtime.CompilerServices.ConditionalWeakTable(Of Object, Object)), T)
    End Function

    Private Shared Function CloneProcedure(ByVal obj As Object, ByVal clones As Runtime.CompilerServices.ConditionalWeakTable(Of Object, Object)) As Object
        If obj Is Nothing Then Return Nothing
        Dim typeObject As Type = obj.[GetType]()
        ' Strings and value types are returned as they are. A struct's reference fields stay
        ' shared with the source.
        If typeObject.IsValueType OrElse typeObject Is GetType(String) Then Return obj
        ' An object met before gives the clone already made for it, so a back-reference, such as
        ' a child's reference to its parent, points into the clone.
        Dim knownClone As Object = Nothing
        If clones.TryGetValue(obj, knownClone) Then Return knownClone
        If typeObject.IsArray Then
            Dim elementType As Type = typeObject.GetElementType()
            Dim arrayObj As Array = TryCast(obj, Array)
            ' The new array has the same element type and length as the source. Each element is
            ' cloned in turn.
            Dim newArray As Array = Array.CreateInstance(elementType, arrayObj.Length)
            clones.Add(obj, newArray)
            For i = 0 To arrayObj.Length - 1
                newArray.SetValue(CloneProcedure(arrayObj.GetValue(i), clones), i)
            Next
            Return newArray
        End If

        If typeObject.IsClass Then
            ' The type needs a public parameterless constructor, or CreateInstance throws.
            Dim clonedObj As Object = Activator.CreateInstance(obj.[GetType]())
            clones.Add(obj, clonedObj)
            ' The fields of the runtime type and of each base class are copied. GetFields on the
            ' runtime type alone returns no private field of a base class.
            Dim fields As New List(Of FieldInfo)
            Dim declaringType As Type = typeObject
            Do While declaringType IsNot Nothing
                fields.AddRange(declaringType.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly))
                declaringType = declaringType.BaseType
            Loop
            For Each fieldInfo As FieldInfo In fields
                Dim sourceFieldValue As Object = fieldInfo.GetValue(obj)
                ' A null source field is skipped, so the clone keeps its constructor value for
                ' that field.
                If sourceFieldValue Is Nothing Then Continue For
                ' An object reached twice is cloned once, so two fields that point to one object
                ' point to one copy.
                fieldInfo.SetValue(clonedObj, CloneProcedure(sourceFieldValue, clones))
            Next

            Return clonedObj
        End If

        Throw New ArgumentException("The object is unknown type")
    End Function
End Class
