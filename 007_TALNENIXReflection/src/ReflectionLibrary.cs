using System;
using System.Reflection;

namespace TALNENIX.Reflection
{
    //Create a reflection library so can cal functions in an assembly without using them in the code.  It is just easier to call a class dynamically instead of
    //hardcoding a class into the solution.  Easier to manage in the future.  This class can call any function of any assembly.

    public class ReflectionLibrary
    {
        /// <summary>
        /// If no type matches, a new plain object is returned, not null.
        /// </summary>
        public object RunMethod(string cAssembly, string cClassName, string cFunctionName, object[] args)
        {
            Assembly assembly = Assembly.LoadFrom(cAssembly);

            //create the return object.
            object Results = new object();

            //Load the dll, search all types for the class name.
            foreach (Type type in assembly.GetTypes())
            {
                // Matching uses the simple type name without namespace and ignores case, and the
                // loop never stops early, so every matching type is run and the last result wins.
                if (type.Name.ToUpper()==cClassName.ToUpper())
                {
                    //Get the method and execute it.
                    MethodInfo GetResultsMethod = type.GetMethod(cFunctionName);
                    // The class needs a public parameterless constructor, and a fresh instance is
                    // made for each call.
                    object TypeHolder = Activator.CreateInstance(type);
                    Results = GetResultsMethod.Invoke(TypeHolder, args);
                    
                }
            }

            //Return the results.
            return Results;
        }

    }
}
