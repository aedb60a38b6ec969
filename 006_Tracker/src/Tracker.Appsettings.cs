/*
 * Holds one user's name, email, connection type, two locations and password as public fields of a
 * serializable class, all set together through its constructor.
 */
using System; 

namespace Tracker 
{ 
[Serializable()] 
public class AppSettings 
{ 
	
	public string LastName; 
	public string FirstName; 
	public string EmailAddress; 
	public string TypeOfConnection; 
	public string LANLocation; 
	public string WSLocation; 
    public string Password; 
	
  	/// <summary>
  	/// Arguments follow this order, with FirstName before LastName, not the field order.
  	/// </summary>
  	public AppSettings(string FirstName, string LastName, string EmailAddress, string TypeOfConnection, string LANLocation, string WSLocation, string Password) 
  	{ 
	// Parameters share the field names, so this. is needed to reach the fields.
	this.FirstName = FirstName; 
	this.LastName = LastName; 
	this.EmailAddress = EmailAddress; 
	this.TypeOfConnection = TypeOfConnection; 
	this.LANLocation = LANLocation; 
	this.WSLocation = WSLocation;
	this.Password =  Password;
  	}  
} 
}
