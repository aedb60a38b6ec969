// Namespaces of the shared app that the Android files import and use nothing of.

namespace EmployeeApp.Models
{
    static class NamespaceHolder { }
}

namespace EmployeeApp.Helpers.etc
{
    static class NamespaceHolder { }
}

namespace EmployeeApp.Helpers.Behavior.TabIndicator
{
    static class NamespaceHolder { }
}
