// Stand-in for the remote integration web service, made for this project; it is not the real service.
// The in-memory data (loaded from the JSON seed) and the operations: the login checks, TestIntegration,
// InsertLog, the few reads the convention cannot serve (sales by status, customers with addresses, item
// images by item, related items, all discounts), and a generic handler that serves Get/Insert/Update operations by naming convention.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Security.Cryptography;
using System.Text;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using RalbeTix.ws;

namespace WebService
{
    class Company
    {
        public int ID { get; set; }
        public string Name { get; set; }
    }

    /// <summary>A user who can log in; the password is kept in plain text and compared by its hash.</summary>
    class Account
    {
        public int ID { get; set; }
        public int CompanyID { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public string First { get; set; }
        public string Last { get; set; }
    }

    class Seed
    {
        public List<Company> Companies { get; set; } = new List<Company>();
        public List<Account> Users { get; set; } = new List<Account>();
        public List<string> SupportedIntegrations { get; set; } = new List<string>();
        /// <summary>Records by ws class name, e.g. "ItemLocation": [ {...}, ... ].</summary>
        public Dictionary<string, JArray> Records { get; set; } = new Dictionary<string, JArray>();
    }

    class LogEntry
    {
        public DateTime Time;
        public string Name, Message, ComputerName;
        public int UserID;
    }

    class Service
    {
        readonly Seed seed;
        readonly Dictionary<Type, List<object>> records = new Dictionary<Type, List<object>>();
        public readonly List<LogEntry> Log = new List<LogEntry>();

        Service(Seed seed) { this.seed = seed; }

        public static Service Load(string path)
        {
            var seed = JsonConvert.DeserializeObject<Seed>(File.ReadAllText(path));
            var service = new Service(seed);
            foreach (var pair in seed.Records)
            {
                var type = typeof(Integration).Assembly.GetType(typeof(Integration).Namespace + "." + pair.Key)
                    ?? throw new InvalidDataException("The seed names an unknown ws type: " + pair.Key);
                service.Records(type).AddRange(pair.Value.Select(j => j.ToObject(type)));
            }
            // A customer's addresses are kept as Address records, as InsertAddress adds them.
            foreach (Customer customer in service.Records(typeof(Customer)))
            {
                service.Records(typeof(Address)).AddRange(customer.Addresses ?? new Address[0]);
                customer.Addresses = null;
            }
            // The users' public part, unless the seed lists ws.User records itself.
            var users = service.Records(typeof(User));
            if (users.Count == 0)
                users.AddRange(seed.Users.Select(u => new User { ID = u.ID, First = u.First, Last = u.Last }));
            return service;
        }

        public string Summary => seed.Companies.Count + " companies, " + seed.Users.Count + " users; "
            + string.Join(", ", records.Select(r => r.Key.Name + " " + r.Value.Count));

        List<object> Records(Type type)
        {
            if (!records.TryGetValue(type, out var list)) records[type] = list = new List<object>();
            return list;
        }

        /// <summary>The program's GetHashOfString: SHA-256 of the UTF-8 text as lower-case hex.</summary>
        static string Hash(string text)
        {
            using (var sha = SHA256.Create())
                return string.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(text ?? "")).Select(b => b.ToString("x2")));
        }

        /// <summary>The user with that name and password hash, in a company of the seed.</summary>
        Account FindAccount(string userName, string passwordHash) => seed.Users.FirstOrDefault(u =>
            seed.Companies.Any(c => c.ID == u.CompanyID)
            && string.Equals(u.UserName, userName, StringComparison.OrdinalIgnoreCase)
            && string.Equals(Hash(u.Password), passwordHash, StringComparison.OrdinalIgnoreCase));

        Account Authenticate(Authentication auth)
        {
            var user = auth == null ? null : seed.Users.FirstOrDefault(u => u.ID == auth.UserID && u.CompanyID == auth.CompanyID
                && string.Equals(Hash(u.Password), auth.PasswordHash, StringComparison.OrdinalIgnoreCase));
            return user ?? throw new SoapFault("soap:Client", "Authentication failed");
        }

        static object[] One(object value) => new[] { value };

        /// <summary>Runs one operation; returns the response values (the result, then any ByRef parameters).</summary>
        public object[] Invoke(MethodInfo method, object[] args, Authentication auth)
        {
            switch (method.Name)
            {
                case "GetCompanyIDByCredentials":
                    return One(FindAccount((string)args[0], (string)args[1])?.CompanyID ?? 0);
                case "TestConnection":
                    var account = FindAccount((string)args[0], (string)args[1]);
                    return One(account != null && Equals(account.CompanyID, args[2]) ? account.ID : 0);
                // The program checks its version even when its login failed and its proxy carries no header.
                case "TestIntegration":
                    return One(seed.SupportedIntegrations.Contains((string)args[0]));
                case "GetStats":
                    throw CannotServe(method);
            }

            var user = Authenticate(auth);
            switch (method.Name)
            {
                case "InsertLog":
                    Log.Add(new LogEntry { Time = DateTime.UtcNow, Name = (string)args[0], Message = (string)args[1], ComputerName = (string)args[2], UserID = (int?)args[3] ?? 0 });
                    return new object[0];
                case "GetItemImagesByItemID":
                    return One(Records(typeof(ItemImage)).Cast<ItemImage>().Where(i => i.ItemID == (int)args[0]).ToArray());
                // An item's copies in other locations: the other items of its product (Remote_Code).
                case "GetRelatedItemIDs":
                    var item = Records(typeof(Item)).Cast<Item>().FirstOrDefault(i => i.ID == (int)args[0]);
                    return One(Records(typeof(Item)).Cast<Item>().Where(i => item != null && i != item && i.Remote_Code == item.Remote_Code).Select(i => i.ID).ToArray());
                case "GetDiscounts":
                    return One(Records(typeof(Discount)).Cast<Discount>().ToArray());
                case "GetCustomersWithAddresses":
                    var customers = Records(typeof(Customer)).Cast<Customer>().ToArray();
                    foreach (var customer in customers)
                        customer.Addresses = Records(typeof(Address)).Cast<Address>().Where(a => a.CustomerID == customer.ID).ToArray();
                    return One(customers);
                // Sales in one status; NewOrdersOnly leaves out those already sent on (with a
                // Remote_Code), ExcludeHold_Credit those on credit hold.
                case "GetOrdersByOrderStatusID":
                    return One(Records(typeof(Order)).Cast<Order>().Where(o => o.JobStatusID == (int)args[0]
                        && !((bool)args[1] && !string.IsNullOrEmpty(o.Remote_Code)) && !((bool)args[2] && o.Hold_Credit)).ToArray());
            }
            return ByConvention(method, args, user) ?? throw CannotServe(method);
        }

        static SoapFault CannotServe(MethodInfo method) =>
            new SoapFault("soap:Server", "The web service stand-in cannot serve " + method.Name + ".");

        /// <summary>
        /// Get&lt;Xs&gt;ForSync(excludeList, lastSync), Get&lt;Xs&gt;…() with no parameters,
        /// Get&lt;X or Xs&gt;By…(p, …) where every parameter names a property of X, Insert&lt;X&gt;(x) and
        /// Update&lt;X&gt;(x). Returns null for an operation that fits none of these.
        /// </summary>
        object[] ByConvention(MethodInfo method, object[] args, Account user)
        {
            string name = method.Name;
            var parameters = method.GetParameters();
            Type result = method.ReturnType;
            Type element = result.IsArray ? result.GetElementType() : null;
            Type record = element ?? result;

            if (name.StartsWith("Get") && Names(name.Substring(3), record))
            {
                string names = string.Join(",", parameters.Select(p => p.Name));
                if (element != null && name.EndsWith("ForSync") && (names == "excludeList,lastSync" || names == "lastSync"))
                {
                    var exclude = (parameters.Length == 2 ? (int[])args[0] : null) ?? new int[0];
                    var since = (DateTime?)args[parameters.Length - 1] ?? DateTime.MinValue;
                    return One(ToArray(element, Records(element).Where(r =>
                        !exclude.Contains(Id(r)) && (Modified(r) == null || Modified(r) >= since))));
                }
                if (element != null && parameters.Length == 0)
                    return One(ToArray(element, Records(element)));
                if (name.Contains("By") && parameters.Length > 0 && parameters.All(p => Property(record, p.Name) != null))
                {
                    var found = Records(record).Where(r => parameters.All(p => Equals(Property(record, p.Name).GetValue(r), args[p.Position])));
                    return One(element != null ? ToArray(element, found) : found.FirstOrDefault());
                }
                return null;
            }

            if (parameters.Length != 1 || args[0] == null) return null;
            Type type = parameters[0].ParameterType;
            var list = Records(type);
            var value = args[0];
            if (name == "Insert" + type.Name)
            {
                var idProperty = type.GetProperty("ID");
                int id = idProperty == null ? list.Count + 1 : list.Select(Id).DefaultIfEmpty(0).Max() + 1;
                idProperty?.SetValue(value, id);
                type.GetProperty("CompanyID")?.SetValue(value, user.CompanyID);
                Touch(value);
                NumberLines(value);
                list.Add(value);
                return result == typeof(int) ? One(id) : result == type ? One(value) : result == typeof(bool) ? One(true) : null;
            }
            if (name == "Update" + type.Name && type.GetProperty("ID") != null)
            {
                int index = list.FindIndex(r => Id(r) == Id(value));
                if (index >= 0)
                {
                    type.GetProperty("CompanyID")?.SetValue(value, user.CompanyID);
                    Touch(value);
                    NumberLines(value);
                    list[index] = value;
                }
                return result == typeof(bool) ? One(index >= 0) : result == type ? One(index >= 0 ? value : null) : null;
            }
            return null;
        }

        /// <summary>Gives a discount's new lines their own IDs, as the service's database would, and an item its location's name.</summary>
        void NumberLines(object record)
        {
            if (record is Item item) item.ItemLocationName = Records(typeof(ItemLocation)).Cast<ItemLocation>().FirstOrDefault(l => l.ID == item.ItemLocationID)?.Name;
            if (!(record is Discount discount)) return;
            int last = Records(typeof(Discount)).Cast<Discount>().SelectMany(d => d.DiscountItems ?? new DiscountItem[0]).Select(l => l.ID).DefaultIfEmpty(0).Max();
            foreach (var line in discount.DiscountItems ?? new DiscountItem[0])
            {
                if (line.ID == 0) line.ID = ++last;
                line.DiscountID = discount.ID;
            }
        }

        /// <summary>True when text starts with the type's name or its plural (Item, Items, ItemCategories).</summary>
        static bool Names(string text, Type type) =>
            type != typeof(void) && (text.StartsWith(type.Name)
            || type.Name.EndsWith("y") && text.StartsWith(type.Name.Substring(0, type.Name.Length - 1) + "ies"));

        static PropertyInfo Property(Type type, string name) =>
            type.GetProperty(name, BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);

        static int Id(object record) => record.GetType().GetProperty("ID")?.GetValue(record) as int? ?? 0;

        /// <summary>The record's Modified date, or null when it has none or it is not set.</summary>
        static DateTime? Modified(object record)
        {
            var value = record.GetType().GetProperty("Modified")?.GetValue(record) as DateTime?;
            return value == default(DateTime) ? null : value;
        }

        /// <summary>Stamps an inserted or updated record's Modified date, where the type has one, and an image's size.</summary>
        static void Touch(object record)
        {
            if (record is ItemImage image) image.File_Size = image.File_Data?.Length ?? 0;
            var property = record.GetType().GetProperty("Modified");
            if (property != null && (property.PropertyType == typeof(DateTime) || property.PropertyType == typeof(DateTime?)))
                property.SetValue(record, DateTime.UtcNow);
        }

        static Array ToArray(Type element, IEnumerable<object> items)
        {
            var list = items.ToList();
            var array = Array.CreateInstance(element, list.Count);
            for (int i = 0; i < list.Count; i++) array.SetValue(list[i], i);
            return array;
        }
    }
}
