/*
 * Empty class deriving from MarshalByRefObject, so cross-domain callers reach instances through
 * proxies.
 */
using System;

namespace TALNENIX.Business
{
    public class obleZo : System.MarshalByRefObject
    {
        public obleZo()
        {

        }


    }
}
