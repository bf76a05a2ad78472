/*
 * Gives the shop pages read access to flavours, their compositions and related-product links,
 * using EF6 with the table mappings and null initializer of the order context. Compositions hang
 * off a flavour through a fluent mapping. Related products reach their flavour through a
 * ForeignKey navigation.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations.Schema;
using System.Data.Entity;
namespace NORDEVIK
{
    // The shop pages' data (read by JALSAVELSyteMinePageHandler); tables in schema.sql.
    public class NORDEVIKEntities : DbContext
    {
        static NORDEVIKEntities() { Database.SetInitializer<NORDEVIKEntities>(null); }
        public NORDEVIKEntities() : base("name=NORDEVIKEntities") { }
        protected override void OnModelCreating(DbModelBuilder modelBuilder)
        {
            // refFlavor does not follow EF's foreign-key naming, so without this mapping EF would
            // expect a column of its own for the relation.
            modelBuilder.Entity<JALSAVEL_Flavors>().HasMany(f => f.JALSAVEL_Composition).WithRequired().HasForeignKey(c => c.refFlavor);
        }
        public DbSet<JALSAVEL_Flavors> JALSAVEL_Flavors { get; set; }
        public DbSet<JALSAVEL_SomeProduscts> JALSAVEL_SomeProduscts { get; set; }
    }

    [Table("JALSAVEL_Flavors")]
    public class JALSAVEL_Flavors
    {
        public Guid ID { get; set; }
        /// <summary>
        /// Only shown flavours reach the carousel, which sorts them by ascending OrderCode.
        /// </summary>
        public bool ShowInPage { get; set; }
        public int OrderCode { get; set; }
        public string ImageFileName { get; set; }
        public double Prise { get; set; }
        public double? OldPrise { get; set; }
        public string FlavorName { get; set; }
        public string Description { get; set; }
        /// <summary>
        /// The page shows 2500 as 2.5л.
        /// </summary>
        public double? Size { get; set; }
        /// <summary>
        /// Virtual lets EF load compositions lazily on first access.
        /// </summary>
        public virtual ICollection<JALSAVEL_Composition> JALSAVEL_Composition { get; set; }
    }

    [Table("JALSAVEL_Composition")]
    public class JALSAVEL_Composition
    {
        public Guid ID { get; set; }
        public Guid refFlavor { get; set; }
        public string Value { get; set; }
    }

    [Table("JALSAVEL_SomeProduscts")]
    public class JALSAVEL_SomeProduscts
    {
        public Guid ID { get; set; }
        /// <summary>
        /// This key has no navigation and is only compared against the main flavour's ID.
        /// </summary>
        public Guid reftoMainFl { get; set; }
        public Guid reftoSomeFlavor { get; set; }
        /// <summary>
        /// This ties the navigation to reftoSomeFlavor rather than reftoMainFl.
        /// </summary>
        [ForeignKey("reftoSomeFlavor")]
        public virtual JALSAVEL_Flavors JALSAVEL_Flavors { get; set; }
    }
}
