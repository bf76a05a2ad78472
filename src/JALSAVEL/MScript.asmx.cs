/*
 * Exposes JSON script methods for a delivery-ordering client, each opening its own BANURNSEntities
 * context per call. CreateUser stores a new user with a PBKDF2 password hash and returns a freshly
 * generated token. CreateRequest and GetphoneNumber later look that user up by that token.
 * CreateRequest validates the delivery date against working hours and a minimum order sum, then
 * saves the request with its line items. It announces the new request's ID over the socket server
 * as a serialized SocketMessage.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Web;
using System.Web.Services;
namespace JALSAVEL
{
    [WebService(Namespace = "http://tempuri.org/")]
    [WebServiceBinding(ConformsTo = WsiProfiles.BasicProfile1_1)]
    [System.ComponentModel.ToolboxItem(false)]
    [System.Web.Script.Services.ScriptService]
    public class ScriptM : System.Web.Services.WebService
    {
        [WebMethod]
        [System.Web.Script.Services.ScriptMethod(UseHttpGet = false, ResponseFormat = System.Web.Script.Services.ResponseFormat.Json)]
        public RespData GetUserInfo(string PhoneNumber)
        {
            // IsDone ends up true only when at least one user row has this exact phone number; on
            // any exception the full exception text is returned in Message.
            RespData r = new RespData();
            try
            {
                r.IsDone = false;
                using (BANURNS.BANURNSEntities db = new BANURNS.BANURNSEntities())
                {
                    var us = db.JALSAVEL_Users.Where(x => x.PhoneNumber == PhoneNumber).ToList();
                    if (us.Count>0) {
                        r.IsDone = true;
                    }
                }
            }
            catch (Exception ex)
            {
                r.IsDone=false;
                r.Message=ex.ToString();
                return r;
            }
            return r;
        }

        [WebMethod]
        [System.Web.Script.Services.ScriptMethod(UseHttpGet = false, ResponseFormat = System.Web.Script.Services.ResponseFormat.Json)]
        public RespData CreateUser(string PhoneNumber, string Password, string Email, string birthday)
        {
            string S = "";
            try
            {
                // Parsing happens before any database work, so an unparsable birthday throws
                // straight into the catch and comes back as IsDone false with the exception text.
                DateTime BRT = DateTime.Parse(birthday);
                using (BANURNS.BANURNSEntities db = new BANURNS.BANURNSEntities())
                {
                    // The uniqueness checks run before the password length checks, so a taken
                    // phone number is reported even when the password is also too short.
                    if (db.JALSAVEL_Users.Where(x => x.PhoneNumber == PhoneNumber).Count() > 0)
                        return new RespData() { IsDone = false, Message = "Указанное имя поользователя уже занято" };
                    if (db.JALSAVEL_Users.Where(x => x.Email == Email).Count() > 0)
                        return new RespData() { IsDone = false, Message = "Указанный 'email' уже занят" };

                    if (Password.Length < 6)
                        return new RespData() { IsDone = false, Message = "Минимальная длина пароля 6-символов" };

                    if (Password.Length > 150)
                        return new RespData() { IsDone = false, Message = "Максимальная длина пароля не может привышать 150 символов" };

                    // Each GUID without dashes is 32 hex characters, so five of them give a
                    // 160-character token; this same string is saved in TokenData and returned in
                    // Message on success.
                    for (int i = 0; i < 5; i++)
                        S += System.Guid.NewGuid().ToString().Replace("-", "");
                    var v = new BANURNS.JALSAVEL_Users();
                    v.DateRegistration = DateTime.Now;
                    v.Email = Email;
                    v.ID = System.Guid.NewGuid();
                    v.IsActiveUser = true;
                    v.LastActivitiDate = DateTime.Now;
                    v.PhoneNumber = PhoneNumber;
                    // PBKDF2 with SHA-256, a random 16-byte salt and 100000 iterations; the stored
                    // value is base64(salt) + ":" + base64(32-byte hash), so a verifier must split
                    // on the colon and rederive with the same parameters.
                    using (var kdf = new System.Security.Cryptography.Rfc2898DeriveBytes(Password, 16, 100000, System.Security.Cryptography.HashAlgorithmName.SHA256))
                        v.UserPassword = Convert.ToBase64String(kdf.Salt) + ":" + Convert.ToBase64String(kdf.GetBytes(32));
                    v.TokenData = S;
                    v.birthday = BRT;
                    db.JALSAVEL_Users.Add(v);
                    db.SaveChanges();
                }
            }
            catch (Exception ex)
            {
                return new RespData() { IsDone = false, Message=ex.ToString() };
            }
            return new RespData() { IsDone = true, Message=S };
        }


        [WebMethod]
        [System.Web.Script.Services.ScriptMethod(UseHttpGet = false, ResponseFormat = System.Web.Script.Services.ResponseFormat.Json)]
        public RespData CreateRequest(string PhoneNumber, string Adress, string Note, string Citi, string TokenData, DateTime DelivDate, string ClientName, DelivRqData[] Data)
        {

            if (Data.Length == 0)
                return new RespData() { IsDone = false, Message = "Укажите наименование" };
            if (DelivDate < DateTime.Now)
                return new RespData() { IsDone = false, Message = "Дата доставки не может быть меньше текущей даты" };
            using (BANURNS.BANURNSEntities db = new BANURNS.BANURNSEntities())
            {
                // The request is rejected only when a user with this phone number exists and its
                // stored token differs; a phone number with no user row passes this check.
                if (db.JALSAVEL_Users.Where(x => x.PhoneNumber == PhoneNumber && x.TokenData != TokenData).Count() > 0)
                    return new RespData() { IsDone = false, Message = "Пользователь не авторизован" };

                // DayOfWeek counts Sunday as 0 through Saturday as 6, so DayNumber rows must use
                // that numbering; only the first matching working-hours row is used below.
                var dw = (short)DelivDate.DayOfWeek;
                var wh = db.JALSAVEL_WorkingHours.Where(x => x.IsWork == true && x.DayNumber == dw).ToList();
                if (wh.Count == 0)
                    return new RespData() { IsDone = false, Message = "К сожалению мы не можем принять заявку, обратитесь позднее." };
                // Seconds are dropped and both bounds are inclusive: with hours 9:00 to 21:00, a
                // delivery at 21:00 passes and 21:01 is rejected.
                TimeSpan tm = new TimeSpan(DelivDate.Hour, DelivDate.Minute, 0);
                TimeSpan tmx = new TimeSpan(wh[0].StartHour, wh[0].StartMinutes, 0);
                if (tm < tmx)
                    return new RespData() { IsDone = false, Message = "Время доставки с " + wh[0].StartHour + ":" + wh[0].StartMinutes + " по " + wh[0].EndHour + ":" + wh[0].EndMinutes };
                tmx = new TimeSpan(wh[0].EndHour, wh[0].EndMinutes, 0);
                if (tm > tmx)
                    return new RespData() { IsDone = false, Message = "Время доставки с " + wh[0].StartHour + ":" + wh[0].StartMinutes + " по " + wh[0].EndHour + ":" + wh[0].EndMinutes };

                double sum = 0;
                var MFD = db.JALSAVEL_MinForDeliv.ToList();
                var fl = db.JALSAVEL_Flavors.ToList();

                var RQID = System.Guid.NewGuid();
                bool hasItems = false;
                var rq = new BANURNS.JALSAVEL_Requests();
                rq.Adress = Adress;
                rq.Citi = Citi;
                rq.CreateDate = DateTime.Now;
                rq.CreateUserName = PhoneNumber;
                rq.DeliveryDate = DelivDate;
                rq.Driver = "";
                rq.FIO = ClientName;
                rq.ID = RQID;
                rq.Note = Note;
                rq.PhoneNumber = PhoneNumber;
                rq.refDriver = null;
                rq.Status = "comp";
                BANURNS.JALSAVEL_Flavors flavor = null;
                // Items with zero count or an unknown flavor ID are skipped silently rather than
                // failing the request.
                foreach (var i in Data)
                { 
                    if (i.Count == 0)
                        continue;
                    if (fl.Where(x => x.ID == i.fid).Count() == 0)
                        continue;
                    flavor = fl.Where(x => x.ID == i.fid).First();
                    var cn = new BANURNS.JALSAVEL_RequestContent();
                    cn.Count = i.Count;
                    cn.FlavorName = flavor.FlavorName;
                    cn.ID = System.Guid.NewGuid();
                    cn.IsBonus = false;
                    // The line item keeps the flavor's current price, and the order total grows by
                    // price times count, e.g. a price of 500 with count 3 adds 1500.
                    cn.Prise = flavor.Prise;
                    sum += flavor.Prise * i.Count;
                    cn.refFlavor = flavor.ID;
                    cn.refRequest = rq.ID;
                    cn.Tara = flavor.Size;
                    // Line items are only added to the context here; if a check below returns
                    // early, the context is disposed without SaveChanges and none of them are
                    // stored.
                    db.JALSAVEL_RequestContent.Add(cn);
                    hasItems = true;
                }
                // The minimum-sum check runs before the empty check, so an order with no valid
                // items normally gets the minimum-sum message, because its sum is 0.
                if (sum < MFD[0].Count)
                {
                    return new RespData() { IsDone = false, Message = "Минимальная сумма заказа: " + MFD[0].Count + "тг" };
                }
                if (!hasItems)
                {
                    return new RespData() { IsDone = false, Message = "Нет данных для заявки, укажите мороженное" };
                }
                db.JALSAVEL_Requests.Add(rq);
                // One SaveChanges commits the request row and all its line items together; the
                // socket notification is sent only after that succeeds.
                db.SaveChanges();
                var msg = new SocketMessage() { Client = "*", MessgeType = "NewRequest", Source = "Syte", Value = RQID.ToString()};
                var ser = new System.Web.Script.Serialization.JavaScriptSerializer();
                var json = ser.Serialize(msg);
                BANURNS.MService.WSServer.WriteToClients(json);
            }
            return new RespData() { IsDone = true, Message = "ok" };
        }

        [WebMethod]
        [System.Web.Script.Services.ScriptMethod(UseHttpGet = false, ResponseFormat = System.Web.Script.Services.ResponseFormat.Json)]
        public RespData GetphoneNumber(string Token)
        {
            string V = "";
            using (BANURNS.BANURNSEntities db = new BANURNS.BANURNSEntities())
            {
                var vs = db.JALSAVEL_Users.Where(x => x.TokenData==Token).ToList();
                if (vs.Count == 0)
                    return new RespData() { IsDone = false, Message = "" };
                // Uses the first user with a matching token and removes every "+7" occurrence from
                // the phone number, not just a leading one.
                V = vs[0].PhoneNumber.Replace("+7", "");
            }
            return new RespData() { IsDone = true, Message = V };
        }

    }
    /// <summary>
    /// Carries a notification whose public properties JavaScriptSerializer writes out as JSON
    /// fields. Value is typed as object, so any serializable value can be sent; CreateRequest sends
    /// the request ID as a string.
    /// </summary>
    public class SocketMessage
    {
        string messgeType;
        object value;
        string source;
        string client;

        public string MessgeType { get => messgeType; set => messgeType = value; }
        public object Value { get => value; set => this.value = value; }
        public string Source { get => source; set => source = value; }
        public string Client { get => client; set => client = value; }
    }
}
