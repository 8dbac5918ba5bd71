// Stand-in for the MMLib.RapidPrototyping library, which can't be had here: only what GeneratorsTest calls.
using System;

namespace MMLib.RapidPrototyping.Generators.Repositories {
	public class WordRepository {
		internal static readonly Random Random = new Random();
		readonly string[] words;

		public WordRepository(string text) : this(text, '\r', '\n') { }

		protected WordRepository(string text, params char[] separators) {
			words = text.Split(separators, StringSplitOptions.RemoveEmptyEntries);
		}

		internal string Next() => words[Random.Next(words.Length)];
	}

	public class LoremIpsumRepository : WordRepository {
		public LoremIpsumRepository(string text) : base(text, ' ', '\t', '\r', '\n', '.', ',') { }
	}

	public static class RepositoryDependencyFactory {
		/// <summary>
		/// These stub name lists hold only ten entries each, fewer than the library's built-in name
		/// lists.
		/// </summary>
		internal static WordRepository FirstNames { get; private set; } = new WordRepository("James\nMary\nJohn\nPatricia\nRobert\nJennifer\nMichael\nLinda\nWilliam\nElizabeth");
		internal static WordRepository LastNames { get; private set; } = new WordRepository("Smith\nJohnson\nWilliams\nBrown\nJones\nGarcia\nMiller\nDavis\nWilson\nTaylor");

		public static void RegisterFirstNameRepository(WordRepository repository) => FirstNames = repository;

		public static void RegisterLastNameRepository(WordRepository repository) => LastNames = repository;
	}
}
