/*
 * Maps existing tables into Entity Framework 6 classes, one class per table named by its Table
 * attribute. Each ID property is the key by naming convention. JALSAVEL_Flavors is mapped here
 * with price and size only, while the shop's context maps the same table with all its columns. The
 * null initializer leaves schema creation to the SQL script.
 */
using System;
using System.ComponentModel.DataAnnotations.Schema;
using System.Data.Entity;
namespace BANURNS
{
    // Users, working hours and orders (read and written by ScriptM); tables in schema.sql.
    public class BANURNSEntities : DbContext
    {
        /// <summary>
        /// Without the null initializer, EF's default would try to create the database when it is
        /// missing, rather than use the tables as they are.
        /// </summary>
        static BANURNSEntities() { Database.SetInitializer<BANURNSEntities>(null); }
        /// <summary>
        /// The "name=" form requires a connection string of that name in the configuration and
        /// throws if none exists.
        /// </summary>
        public BANURNSEntities() : base("name=BANURNSEntities") { }
        public DbSet<JALSAVEL_Users> JALSAVEL_Users { get; set; }
        public DbSet<JALSAVEL_WorkingHours> JALSAVEL_WorkingHours { get; set; }
        public DbSet<JALSAVEL_MinForDeliv> JALSAVEL_MinForDeliv { get; set; }
        public DbSet<JALSAVEL_Flavors> JALSAVEL_Flavors { get; set; }
        public DbSet<JALSAVEL_Requests> JALSAVEL_Requests { get; set; }
        public DbSet<JALSAVEL_RequestContent> JALSAVEL_RequestContent { get; set; }
    }

    [Table("JALSAVEL_Users")]
    public class JALSAVEL_Users
    {
        public Guid ID { get; set; }
        public string PhoneNumber { get; set; }
        public string Email { get; set; }
        public string UserPassword { get; set; }
        public string TokenData { get; set; }
        /// <summary>
        /// These DateTime columns are non-nullable, so every user row needs all three dates.
        /// </summary>
        public DateTime DateRegistration { get; set; }
        public DateTime LastActivitiDate { get; set; }
        public DateTime birthday { get; set; }
        public bool IsActiveUser { get; set; }
    }

    [Table("JALSAVEL_WorkingHours")]
    public class JALSAVEL_WorkingHours
    {
        public Guid ID { get; set; }
        /// <summary>
        /// Tests store (short)DayOfWeek here, so 0 is Sunday.
        /// </summary>
        public short DayNumber { get; set; }
        public bool IsWork { get; set; }
        public int StartHour { get; set; }
        public int StartMinutes { get; set; }
        public int EndHour { get; set; }
        public int EndMinutes { get; set; }
    }

    [Table("JALSAVEL_MinForDeliv")]
    public class JALSAVEL_MinForDeliv
    {
        public Guid ID { get; set; }
        /// <summary>
        /// The minimum order sum. The tests refuse a total of 100 against 150.
        /// </summary>
        public double Count { get; set; }
    }

    [Table("JALSAVEL_Flavors")]
    public class JALSAVEL_Flavors
    {
        public Guid ID { get; set; }
        public string FlavorName { get; set; }
        public double Prise { get; set; }
        /// <summary>
        /// Tests seed 1000 here and expect 1000 as Tara on the stored content line.
        /// </summary>
        public double? Size { get; set; }
    }

    [Table("JALSAVEL_Requests")]
    public class JALSAVEL_Requests
    {
        public Guid ID { get; set; }
        public string Adress { get; set; }
        public string Citi { get; set; }
        public string Note { get; set; }
        public string FIO { get; set; }
        public string PhoneNumber { get; set; }
        public string CreateUserName { get; set; }
        public DateTime CreateDate { get; set; }
        public DateTime DeliveryDate { get; set; }
        public string Driver { get; set; }
        /// <summary>
        /// Nullable, because a new order has no driver.
        /// </summary>
        public Guid? refDriver { get; set; }
        public string Status { get; set; }
    }

    [Table("JALSAVEL_RequestContent")]
    public class JALSAVEL_RequestContent
    {
        public Guid ID { get; set; }
        public Guid refRequest { get; set; }
        public Guid refFlavor { get; set; }
        public string FlavorName { get; set; }
        public int Count { get; set; }
        public double Prise { get; set; }
        /// <summary>
        /// Nullable like the flavour size it is filled from.
        /// </summary>
        public double? Tara { get; set; }
        public bool IsBonus { get; set; }
    }
}
