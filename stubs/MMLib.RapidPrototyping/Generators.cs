// Stand-in for the MMLib.RapidPrototyping library, which can't be had here: only what GeneratorsTest calls.
using MMLib.RapidPrototyping.Generators.Repositories;
using MMLib.RapidPrototyping.Models;
using System.Collections.Generic;
using System.Linq;

namespace MMLib.RapidPrototyping.Generators {
	public class WordGenerator {
		readonly WordRepository repository;

		/// <summary>
		/// This stub picks from a fixed list of ten words, while the library's default word
		/// generator draws on its own much larger built-in list.
		/// </summary>
		public WordGenerator() : this(new WordRepository("apple\nriver\nstone\ncloud\nforest\nwindow\ngarden\nbridge\ncandle\nmountain")) { }

		public WordGenerator(WordRepository repository) {
			this.repository = repository;
		}

		public IEnumerable<string> Next(int count) => Enumerable.Range(0, count).Select(i => repository.Next()).ToArray();
	}

	public class PersonGenerator {
		readonly WordRepository firstNames = RepositoryDependencyFactory.FirstNames;
		readonly WordRepository lastNames = RepositoryDependencyFactory.LastNames;

		public IEnumerable<Person> Next(int count) =>
			Enumerable.Range(0, count).Select(i => new Person { FirstName = firstNames.Next(), LastName = lastNames.Next() }).ToArray();
	}

	public class LoremIpsumGenerator {
		readonly WordGenerator words;

		public LoremIpsumGenerator() : this(new LoremIpsumRepository("Lorem ipsum dolor sit amet, consectetur adipiscing elit, sed do eiusmod tempor incididunt ut labore et dolore magna aliqua.")) { }

		public LoremIpsumGenerator(LoremIpsumRepository repository) {
			words = new WordGenerator(repository);
		}

		public string Next(int minWords, int maxWords) => string.Join(" ", words.Next(WordRepository.Random.Next(minWords, maxWords + 1)));
	}
}
