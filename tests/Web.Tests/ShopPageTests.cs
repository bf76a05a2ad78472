/*
 * Seeds six flavours, one composition and two related-product links, then reads the site's shop
 * page in three modes: the carousel with no query, details with D and related products with i. The
 * assertions inspect the returned HTML with regexes and substrings. An unknown or unlinked ID
 * gives an empty body.
 */
using System;
using System.Linq;
using System.Text.RegularExpressions;
using NUnit.Framework;

namespace JALSAVEL.Tests
{
    /// <summary>The shop pages rendered by JALSAVELSyteMinePageHandler from the flavours in the database.</summary>
    [TestFixture]
    public class ShopPageTests
    {
        /// <summary>
        /// Six distinct fixed IDs, told apart by their first field n = 1..6.
        /// </summary>
        static readonly string[] Ids = Enumerable.Range(1, 6).Select(n => new Guid(n, 0, 0, new byte[8]).ToString()).ToArray();

        [OneTimeSetUp]
        public void Seed()
        {
            Site.Sql("DELETE FROM JALSAVEL_Flavors; DELETE FROM JALSAVEL_Composition; DELETE FROM JALSAVEL_SomeProduscts");
            // Five shown flavours, OrderCode in reverse of their numbers; the sixth is hidden.
            for (int n = 0; n < 6; n++)
                Site.Sql("INSERT INTO JALSAVEL_Flavors VALUES (@p0, @p1, @p2, @p3, @p4, NULL, @p5, 'desc', @p6)",
                    Ids[n], n < 5, 10 - n, "f" + n + ".png", 100 + n, "Flavor" + n, n == 0 ? (object)2500 : DBNull.Value);
            Site.Sql("INSERT INTO JALSAVEL_Composition VALUES (UUID(), @p0, 'milk, sugar')", Ids[0]);
            // Flavour 0 links to flavour 2 and to the hidden flavour 5.
            Site.Sql("INSERT INTO JALSAVEL_SomeProduscts VALUES (UUID(), @p0, @p1), (UUID(), @p0, @p2)", Ids[0], Ids[2], Ids[5]);
        }

        /// <summary>
        /// Collects the text of every h4, one per flavour card.
        /// </summary>
        static string[] Names(string page) => Regex.Matches(page, "<h4>(.*?)</h4>").Cast<Match>().Select(m => m.Groups[1].Value).ToArray();

        [Test]
        public void CarouselShowsShownFlavoursFourToASlideByOrderCode()
        {
            var page = Site.Get("SyteMine.ashx");
            // The order is ascending OrderCode: Flavor4 has 6 and Flavor0 has 10. Hidden Flavor5
            // is absent.
            CollectionAssert.AreEqual(new[] { "Flavor4", "Flavor3", "Flavor2", "Flavor1", "Flavor0" }, Names(page));
            var slides = Regex.Matches(page, "<div class=\"item ([a-z]*)\">").Cast<Match>().Select(m => m.Groups[1].Value);
            // Five shown flavours at four per slide make two slides, and only the first is marked
            // active.
            CollectionAssert.AreEqual(new[] { "active", "" }, slides);
            // Flavor0's size of 2500 appears as 2.5л.
            StringAssert.Contains("Ведерко:2.5л", page);
            StringAssert.Contains("details.php?P=" + Ids[4], page);
        }

        [Test]
        public void DetailsShowTheFlavourWithItsComposition()
        {
            var page = Site.Get("SyteMine.ashx?D=" + Ids[0]);
            StringAssert.Contains("<h2>Flavor0</h2>", page);
            StringAssert.Contains("milk, sugar", page);
            StringAssert.Contains("http://images.example/img/f0.png", page);
            Assert.AreEqual("", Site.Get("SyteMine.ashx?D=" + Guid.NewGuid()));
        }

        [Test]
        public void RelatedProductsListTheFlavoursLinkedToTheMainOne()
        {
            // The hidden Flavor5 still appears here. AreEquivalent ignores order.
            CollectionAssert.AreEquivalent(new[] { "Flavor2", "Flavor5" }, Names(Site.Get("SyteMine.ashx?i=" + Ids[0])));
            Assert.AreEqual("", Site.Get("SyteMine.ashx?i=" + Ids[1]));
        }
    }
}
