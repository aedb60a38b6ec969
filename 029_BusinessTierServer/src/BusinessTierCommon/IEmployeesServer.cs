/*
 * Contract for looking up one employee by first and last name.
 */
using System;

namespace BusinessTierCommon
{
    public interface IEmployeesServer
    {
        Employee Lookup(String firstname, String lastname, ref String info);
    }
}
