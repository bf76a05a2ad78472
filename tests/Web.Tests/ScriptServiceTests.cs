/*
 * Runs the ScriptM web methods end to end through Site, checking both the answers and the rows
 * they leave in the database. The one-time seed fixes the data the order rules read: one flavour
 * at price 100 with size 1000, a minimum order of 150, and 9:00 to 18:00 hours on the weekday two
 * days ahead. Every order test delivers on that day. The broadcast test also listens on port 8711
 * for the line the site sends when it stores an order.
 */
using System;
using System.IO;
using System.Net.Sockets;
using NUnit.Framework;

namespace JALSAVEL.Tests
{
    /// <summary>The script service ScriptM: users, orders and the order broadcast.</summary>
    [TestFixture]
    public class ScriptServiceTests
    {
        const string Flavor = "0000000a-0000-0000-0000-000000000000";
        /// <summary>
        /// The current tick count, modulo 10^10, gives each run phone numbers that earlier runs
        /// have not registered.
        /// </summary>
        static readonly string Phone = "+7" + DateTime.Now.Ticks % 10000000000;
        static readonly string Guest = "+7" + (DateTime.Now.Ticks % 10000000000 + 2);

        [OneTimeSetUp]
        public void Seed()
        {
            Site.Sql("DELETE FROM JALSAVEL_WorkingHours; DELETE FROM JALSAVEL_MinForDeliv; DELETE FROM JALSAVEL_Flavors WHERE ID = @p0", Flavor);
            Site.Sql("INSERT INTO JALSAVEL_Flavors VALUES (@p0, 0, 0, NULL, 100, NULL, 'Pistachio', NULL, 1000)", Flavor);
            Site.Sql("INSERT INTO JALSAVEL_MinForDeliv VALUES (UUID(), 150)");
            // The DayOfWeek cast makes 0 Sunday, so the hours match whatever weekday falls two
            // days ahead.
            Site.Sql("INSERT INTO JALSAVEL_WorkingHours VALUES (UUID(), @p0, 1, 9, 0, 18, 0)", (short)DateTime.Today.AddDays(2).DayOfWeek);
        }

        /// <summary>
        /// Guest orders send an empty token. The refusal tests expect date, hours and content
        /// messages for them, not the authorization refusal.
        /// </summary>
        static object Order(DateTime when, params object[] data) => OrderAs(Guest, "", when, data);

        static object OrderAs(string phone, string token, DateTime when, params object[] data) => new
        {
            PhoneNumber = phone, Adress = "Main 1", Note = "", Citi = "Almaty", TokenData = token, ClientName = "Ana",
            DelivDate = when.ToString("yyyy-MM-ddTHH:mm:ss"), Data = data
        };

        /// <summary>
        /// The lowercase member name fid is serialized as written into the JSON the service reads.
        /// </summary>
        static object Item(string fid, int count) => new { fid, Count = count };

        static string Refusal(object order)
        {
            var r = Site.Call("CreateRequest", order);
            Assert.IsFalse((bool)r["IsDone"]);
            return (string)r["Message"];
        }

        [Test]
        public void NewUserRegistersAndIsFoundByPhoneAndToken()
        {
            Assert.IsFalse((bool)Site.Call("GetUserInfo", new { PhoneNumber = Phone })["IsDone"]);
            var made = Site.Call("CreateUser", new { PhoneNumber = Phone, Password = "secret1", Email = Phone + "@example.org", birthday = "1990-05-01" });
            Assert.IsTrue((bool)made["IsDone"]);
            Assert.AreNotEqual("secret1", Site.Sql("SELECT UserPassword FROM JALSAVEL_Users WHERE PhoneNumber = @p0", Phone));
            Assert.IsTrue((bool)Site.Call("GetUserInfo", new { PhoneNumber = Phone })["IsDone"]);
            // The Message of a successful CreateUser is the new user's token. GetphoneNumber
            // answers the number without its leading "+7".
            var phone = Site.Call("GetphoneNumber", new { Token = (string)made["Message"] });
            Assert.AreEqual(Phone.Substring(2), phone["Message"]);
            Assert.IsFalse((bool)Site.Call("GetphoneNumber", new { Token = "none" })["IsDone"]);
        }

        [Test]
        public void CreateUserRefusesTakenPhoneTakenEmailAndBadPasswords()
        {
            var taken = "+7" + (DateTime.Now.Ticks % 10000000000 + 1);
            Site.Call("CreateUser", new { PhoneNumber = taken, Password = "secret1", Email = taken + "@example.org", birthday = "1990-05-01" });
            // The cases are a taken phone, a taken email, a 5-character password (the minimum is
            // 6) and a 151-character one (the maximum is 150). The unused "+7000" is refused each
            // time, so it never gets registered.
            foreach (var (phone, email, password, message) in new[] {
                (taken, "new@example.org", "secret1", "Указанное имя поользователя уже занято"),
                ("+7000", taken + "@example.org", "secret1", "Указанный 'email' уже занят"),
                ("+7000", "new@example.org", "12345", "Минимальная длина пароля 6-символов"),
                ("+7000", "new@example.org", new string('x', 151), "Максимальная длина пароля не может привышать 150 символов") })
            {
                var r = Site.Call("CreateUser", new { PhoneNumber = phone, Password = password, Email = email, birthday = "1990-05-01" });
                Assert.IsFalse((bool)r["IsDone"]);
                Assert.AreEqual(message, r["Message"]);
            }
        }

        [Test]
        public void OrderIsStoredAndBroadcastToConnectedClients()
        {
            // The socket connects before the order is placed, because WSServer writes only to
            // clients already connected when it sends.
            using (var client = new TcpClient("127.0.0.1", 8711))
            {
                var when = DateTime.Today.AddDays(2).AddHours(12);
                var user = "+7" + (DateTime.Now.Ticks % 10000000000 + 3);
                var token = (string)Site.Call("CreateUser", new { PhoneNumber = user, Password = "secret1", Email = user + "@example.org", birthday = "1990-05-01" })["Message"];
                Assert.AreEqual("Пользователь не авторизован", Refusal(OrderAs(user, "none", when, Item(Flavor, 2))));
                // The order's value is 2 × 100 = 200, which passes the minimum of 150. Its extra
                // lines are a zero count and an unknown flavour ID.
                var r = Site.Call("CreateRequest", OrderAs(user, token, when, Item(Flavor, 2), Item(Flavor, 0), Item(Guid.NewGuid().ToString(), 5)));
                Assert.AreEqual("ok", r["Message"]);
                // The 5-second timeout makes ReadLine fail instead of blocking if no broadcast
                // arrives.
                client.ReceiveTimeout = 5000;
                var message = new StreamReader(client.GetStream()).ReadLine();
                StringAssert.Contains("\"MessgeType\":\"NewRequest\"", message);
                var id = System.Text.RegularExpressions.Regex.Match(message, "\"Value\":\"([^\"]+)\"").Groups[1].Value;
                Assert.AreEqual("Ana", Site.Sql("SELECT FIO FROM JALSAVEL_Requests WHERE ID = @p0", id));
                // Site.Sql answers only the first row. The expected text is count 2, price 100,
                // and tara 1000 taken from the seeded size.
                Assert.AreEqual("Pistachio 2 100 1000", Site.Sql("SELECT CONCAT(FlavorName, ' ', Count, ' ', Prise, ' ', Tara) FROM JALSAVEL_RequestContent WHERE refRequest = @p0", id));
            }
        }

        [Test]
        public void CreateRequestRefusals()
        {
            // Noon two days ahead falls inside the seeded 9:00 to 18:00.
            var good = DateTime.Today.AddDays(2).AddHours(12);
            var hours = "Время доставки с 9:0 по 18:0";
            Assert.AreEqual("Укажите наименование", Refusal(Order(good)));
            Assert.AreEqual("Дата доставки не может быть меньше текущей даты", Refusal(Order(DateTime.Now.AddDays(-1), Item(Flavor, 2))));
            // 8:00 is before opening and 19:00 (next line) is after closing. The message prints
            // minutes unpadded, so it reads "9:0".
            Assert.AreEqual(hours, Refusal(Order(good.AddHours(-4), Item(Flavor, 2))));
            Assert.AreEqual(hours, Refusal(Order(good.AddHours(7), Item(Flavor, 2))));
            // One item at 100 is below the minimum of 150.
            Assert.AreEqual("Минимальная сумма заказа: 150тг", Refusal(Order(good, Item(Flavor, 1))));
            try
            {
                // With the minimum at 0, the sum rule cannot be what refuses the zero-count order.
                Site.Sql("UPDATE JALSAVEL_MinForDeliv SET Count = 0");
                Assert.AreEqual("Нет данных для заявки, укажите мороженное", Refusal(Order(good, Item(Flavor, 0))));
                Site.Sql("UPDATE JALSAVEL_WorkingHours SET IsWork = 0");
                Assert.AreEqual("К сожалению мы не можем принять заявку, обратитесь позднее.", Refusal(Order(good, Item(Flavor, 2))));
            }
            finally
            {
                // Restores the seeded minimum and working day so that later tests see them
                // regardless of where the block stopped.
                Site.Sql("UPDATE JALSAVEL_MinForDeliv SET Count = 150; UPDATE JALSAVEL_WorkingHours SET IsWork = 1");
            }
        }
    }
}
