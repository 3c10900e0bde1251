' Creates entity objects and typed lists from a class name by reflection, looking up the name in
' the AkWarmEnergyLibraryEntities namespace of the assembly that defines EnergyLibraryObject.
Imports System.Reflection

Module ReflectionHelper
   Public Function NewObjectFromClassName(ClassName As String) As Object
      ' CreateInstance returns Nothing when no such type exists.
      Return System.Reflection.Assembly.GetAssembly(GetType(AkWarmEnergyLibraryEntities.EnergyLibraryObject)).CreateInstance("AkWarmEnergyLibraryEntities." & ClassName)
   End Function

	Public Function NewGenericListFromType(ByVal ListType As Type) As Object
      ' For an entity type X, this builds List(Of X) through its parameterless constructor.
      Dim objListGenericType As Type = GetType(List(Of )).MakeGenericType(ListType)
      Return objListGenericType.GetConstructor(Type.EmptyTypes).Invoke(Nothing)
   End Function

   Public Function NewGenericListFromClassName(ClassName As String) As Object
      ' A throwaway instance is made only to get its Type.
      Dim MyObject As Object = NewObjectFromClassName(ClassName)
      Return NewGenericListFromType(MyObject.GetType())
   End Function
End Module
