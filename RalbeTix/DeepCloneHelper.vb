Imports System.Reflection

Friend Class DeepCloneHelper
    Public Shared Function DeepClone(Of T)(ByVal obj As T) As T
        ' Only a null at the top level throws. Nested null fields and elements are allowed.
        If obj Is Nothing Then Throw New ArgumentNullException("Object is null")
        Return CType(CloneProcedure(obj), T)
    End Function

    Private Shared Function CloneProcedure(ByVal obj As Object) As Object
        If obj Is Nothing Then Return Nothing
        Dim typeObject As Type = obj.[GetType]()
        ' Strings and value types are returned as they are. A struct's reference fields stay
        ' shared with the source.
        If typeObject.IsValueType OrElse typeObject Is GetType(String) Then Return obj
        If typeObject.IsArray Then
            Dim elementType As Type = typeObject.GetElementType()
            Dim arrayObj As Array = TryCast(obj, Array)
            ' The new array has the same element type and length as the source. Each element is
            ' cloned in turn.
            Dim newArray As Array = Array.CreateInstance(elementType, arrayObj.Length)
            For i = 0 To arrayObj.Length - 1
                newArray.SetValue(CloneProcedure(arrayObj.GetValue(i)), i)
            Next
            Return newArray
        End If

        If typeObject.IsClass Then
            ' The type needs a public parameterless constructor, or CreateInstance throws.
            Dim clonedObj As Object = Activator.CreateInstance(obj.[GetType]())
            ' Only fields that GetFields returns for the runtime type are copied. A field that is
            ' skipped keeps the value the constructor gave it.
            Dim fields As FieldInfo() = typeObject.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each fieldInfo As FieldInfo In fields
                Dim sourceFieldValue As Object = fieldInfo.GetValue(obj)
                ' A null source field is skipped, so the clone keeps its constructor value for
                ' that field.
                If sourceFieldValue Is Nothing Then Continue For
                ' Every reference is cloned afresh, so two fields that point to one object end up
                ' pointing to two separate copies.
                fieldInfo.SetValue(clonedObj, CloneProcedure(sourceFieldValue))
            Next

            Return clonedObj
        End If

        Throw New ArgumentException("The object is unknown type")
    End Function
End Class
