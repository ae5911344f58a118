// Keeps what the stand-ins are sent: named lists of JSON objects, written to one file after each change and read back at start.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public static class Store
    {
        public static readonly object Gate = new object();
        private static JObject _data = new JObject();
        private static string _file;
        private static bool _dirty;

        public static void Open(string file)
        {
            _file = file;
            if (File.Exists(file)) _data = (JObject)Program.ParseJson(File.ReadAllText(file));
        }

        public static void Save()
        {
            if (!_dirty) return;
            File.WriteAllText(_file + ".new", _data.ToString(Formatting.Indented));
            if (File.Exists(_file)) File.Delete(_file);
            File.Move(_file + ".new", _file);
            _dirty = false;
        }

        private static JArray Set(string name)
        {
            if (!(_data[name] is JArray set)) _data[name] = set = new JArray();
            return set;
        }

        public static List<JObject> Items(string name) => Set(name).OfType<JObject>().ToList();

        public static JObject Add(string name, JObject item)
        {
            Set(name).Add(item);
            _dirty = true;
            return item;
        }

        public static void Remove(string name, JObject item)
        {
            Set(name).Remove(item);
            _dirty = true;
        }

        /// <summary>Marks a kept item as changed in place.</summary>
        public static void Changed() => _dirty = true;

        /// <summary>The next number of a series, e.g. the ids a server hands out.</summary>
        public static long Next(string series, long first)
        {
            var counters = _data["counters"] as JObject ?? (JObject)(_data["counters"] = new JObject());
            var next = counters[series] == null ? first : (long)counters[series] + 1;
            counters[series] = next;
            _dirty = true;
            return next;
        }

        /// <summary>The last number a series handed out (0 before the first).</summary>
        public static long Current(string series) => (long?)_data["counters"]?[series] ?? 0;

        public static JToken Field(JObject item, string name) =>
            item.Properties().FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))?.Value;

        /// <summary>
        /// True when each criterion holds for the item. A criterion on a field the item doesn't carry (a
        /// query flag such as includeHistory, or a paging value) doesn't filter.
        /// </summary>
        public static bool Matches(JObject item, IEnumerable<(string Field, string Operator, string Value)> criteria)
        {
            foreach (var (field, op, value) in criteria)
            {
                var token = Field(item, field);
                if (token == null) continue;
                var c = Compare(token, value);
                var ok = op == "ne" ? c != 0 : op == "ge" ? c >= 0 : op == "le" ? c <= 0 : op == "gt" ? c > 0 : op == "lt" ? c < 0 : c == 0;
                if (!ok) return false;
            }

            return true;
        }

        /// <summary>The first kept item that carries every named field with the value given.</summary>
        public static JObject Find(string name, IEnumerable<(string Field, string Operator, string Value)> key) =>
            Items(name).FirstOrDefault(i => key.All(c => Field(i, c.Field) != null) && Matches(i, key));

        public static IEnumerable<(string, string, string)> Equal(IEnumerable<KeyValuePair<string, string>> pairs) => pairs.Select(p => (p.Key, "eq", p.Value));

        /// <summary>Compares a kept value with a sent one: as dates or numbers where both read so, else as text.</summary>
        public static int Compare(JToken token, string literal)
        {
            var text = token.Type == JTokenType.Null ? "" : token.ToString();
            if (decimal.TryParse(text, NumberStyles.Number, CultureInfo.InvariantCulture, out var a) &&
                decimal.TryParse(literal, NumberStyles.Number, CultureInfo.InvariantCulture, out var b))
                return a.CompareTo(b);
            if (DateTime.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, out var d1) &&
                DateTime.TryParse(literal, CultureInfo.InvariantCulture, DateTimeStyles.None, out var d2))
                return d1.CompareTo(d2);
            return string.Compare(text, literal ?? "", StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>Copies the sent fields onto the kept item.</summary>
        public static void Merge(JObject item, JObject sent)
        {
            foreach (var p in sent.Properties()) item[p.Name] = p.Value.DeepClone();
            _dirty = true;
        }
    }
}
