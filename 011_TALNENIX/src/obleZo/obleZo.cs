/*
 * Declares an empty class whose instances, as a MarshalByRefObject, are reached across application
 * domains through proxies.
 */
using System;
 
namespace obleZo
{
    public class obleZo : MarshalByRefObject
    {
        public obleZo()
        {
        }
    }
}
