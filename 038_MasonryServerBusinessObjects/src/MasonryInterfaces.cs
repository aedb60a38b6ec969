namespace Masonry.Interfaces
{
	/// <summary>
	/// The namespace the server objects import. Like talnenixInterfaces it is the place for the
	/// Masonry interface definitions; none is used yet.
	/// </summary>
	public class MasonryInterfaces
	{
		public MasonryInterfaces()
		{
		}
	}
}
