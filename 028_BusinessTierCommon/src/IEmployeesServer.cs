namespace BusinessTierCommon
{
  /// <summary>
  /// Interface to be implemented by the .NET remoting business tier component.
  /// </summary>
  /// <remarks>
  /// It really doesn't need to be serializable, since it's never actually
  /// passed by value.
  /// </remarks>
  public interface IEmployeesServer
  {
    /// <summary>
    /// Takes employee info as input, and returns employee info, or null.
    /// </summary>
    Employee Lookup(
      string firstname,
      string lastname,
      out string info);
  }
}
