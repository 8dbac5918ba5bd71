/*
 * Runs the word, person and lorem ipsum generators twice and prints each result: first with their
 * parameterless constructors, then with repositories built from the project's own resource
 * strings.
 */
using MMLib.RapidPrototyping.Generators;
using MMLib.RapidPrototyping.Generators.Repositories;
using MMLib.RapidPrototyping.Models;
using System;

namespace GeneratorsTest {
	class Program {
		static void Main(string[] args) {
			Console.WriteLine("************ Standard resources ************");
			Console.WriteLine("************ Word generator ************");
			// Next(5) yields five words, joined with commas into one line.
			var sentence = string.Join(", ", new WordGenerator().Next(5));
			Console.WriteLine($"Generated words: {sentence}");
			Console.WriteLine();

			Console.WriteLine("************ Persons generator ************");
			var persons = new PersonGenerator().Next(3);
			foreach (var person in persons) {
				Console.WriteLine(person);
			}
			Console.WriteLine();

			Console.WriteLine("************ Lorem ipsum generator ************");
			Console.WriteLine(new LoremIpsumGenerator().Next(2, 15));
			Console.WriteLine();

			Console.WriteLine("************ Custom resources ************");
			Console.WriteLine("************ Word generator ************");
			// This is the same call as above, but the generator reads from a repository built on
			// the project's words resource.
			sentence = string.Join(", ", new WordGenerator(new WordRepository(Properties.Resources.words)).Next(5));
			Console.WriteLine($"Generated words: {sentence}");
			Console.WriteLine();

			Console.WriteLine("************ Persons generator ************");
			var firstNames = new WordRepository(Properties.Resources.firstNames);
			var lastNames = new WordRepository(Properties.Resources.secondName);
			// The PersonGenerator created below takes no repository argument, so these custom name
			// lists reach it only through the factory, and they are registered before it is built.
			RepositoryDependencyFactory.RegisterFirstNameRepository(firstNames);
			RepositoryDependencyFactory.RegisterLastNameRepository(lastNames);

			persons = new PersonGenerator().Next(3);
			foreach (var person in persons) {
				Console.WriteLine(person);
			}
			Console.WriteLine();

			Console.WriteLine("************ Lorem ipsum generator ************");
			Console.WriteLine(new LoremIpsumGenerator(new LoremIpsumRepository(Properties.Resources.loremIpsum)).Next(2, 15));
			// Waits for a key so the console window stays open after the output.
			Console.ReadKey();
		}
	}
}
