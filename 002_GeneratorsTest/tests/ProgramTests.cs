/*
 * Runs the GeneratorsTest entry point with console output captured, then checks its 18 non-empty
 * lines as two nine-line blocks, standard then custom. Each block holds a words line, three
 * persons and a lorem ipsum line. Their words must be absent from the assembly's resource lists in
 * the standard block and present in the custom one.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Resources;
using Xunit;

public class ProgramTests {
	[Fact]
	public void PrintsStandardThenCustomSections() {
		var assembly = Assembly.Load("GeneratorsTest");
		var output = new StringWriter();
		Console.SetOut(output);
		assembly.EntryPoint.Invoke(null, new object[] { new string[0] });

		var resources = new ResourceManager("GeneratorsTest.Properties.Resources", assembly);
		// Splits on spaces, line breaks, periods and commas, so an entry written as "word," in a
		// resource still matches "word".
		Func<string, string[]> read = name => resources.GetString(name).Split(new[] { ' ', '\r', '\n', '.', ',' }, StringSplitOptions.RemoveEmptyEntries);
		var lines = output.ToString().Split(new[] { '\r', '\n' }, StringSplitOptions.RemoveEmptyEntries);
		Assert.Equal(18, lines.Length);
		Assert.Equal("************ Standard resources ************", lines[0]);
		Assert.Equal("************ Custom resources ************", lines[9]);

		foreach (var (at, custom) in new[] { (0, false), (9, true) }) {
			Assert.StartsWith("Generated words: ", lines[at + 2]);
			// 17 is the length of "Generated words: ".
			var words = lines[at + 2].Substring(17).Split(new[] { ", " }, StringSplitOptions.None);
			Assert.Equal(5, words.Length);
			Assert.All(words, word => Assert.Equal(custom, read("words").Contains(word)));

			Assert.Equal("************ Persons generator ************", lines[at + 3]);
			Assert.All(lines.Skip(at + 4).Take(3), person => {
				var names = person.Split(' ');
				Assert.Equal(custom, read("firstNames").Contains(names[0]));
				Assert.Equal(custom, read("secondName").Contains(names[1]));
			});

			Assert.Equal("************ Lorem ipsum generator ************", lines[at + 7]);
			var lorem = lines[at + 8].Split(' ');
			Assert.InRange(lorem.Length, 2, 15);
			Assert.All(lorem, word => Assert.Equal(custom, read("loremIpsum").Contains(word)));
		}
	}
}
