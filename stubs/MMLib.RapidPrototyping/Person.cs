// Stand-in for the MMLib.RapidPrototyping library, which can't be had here: only what GeneratorsTest calls.
namespace MMLib.RapidPrototyping.Models {
	public class Person {
		public string FirstName { get; set; }

		public string LastName { get; set; }

		public override string ToString() => $"{FirstName} {LastName}";
	}
}
