// Stand-in for the clearinghouse web services the code calls (no real clearinghouse can be reached here):
//  - the ITS web service (ASMX; SOAP 1.1 or 1.2; namespace https://ITSWebService.emdeon.com/; any path
//    ending in ITSWS.asmx): GetFile (the files waiting in mailbox/<message type>/ as a base64 zip, then
//    the mailbox is emptied), PutFile (keeps the submitted batch in submitted/<message type>/ and answers
//    "Accepted,<tracking number>"), SendRequest (a base64 270 or 276 in, the 271 or 277 computed from its
//    own segments and from members.txt out, base64; a 277's service lines come from the claim's
//    submitted 837);
//  - CAQH CORE real-time (SOAP 1.2, action RealTimeTransaction, path /core): a 270 payload in the
//    COREEnvelopeRealTimeRequest, the 271 computed the same way out, with ErrorCode Success.
// Logins (logins.txt: user|password) and members (members.txt) are read from the data folder on every
// request; mailboxes and submitted batches live in the run folder.
// Usage: dotnet Clearinghouse.dll [--port 8085] [--dir run/clearinghouse] [--data stubs/Clearinghouse/data]
// (or CLEARINGHOUSE_PORT, CLEARINGHOUSE_DIR, CLEARINGHOUSE_DATA).
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

static class Program
{
    const string ItsNs = "https://ITSWebService.emdeon.com/";
    const string CoreNs = "http://www.caqh.org/SOAP/WSDL/CORERule2.2.0.xsd";
    const string Soap11 = "http://schemas.xmlsoap.org/soap/envelope/";
    const string Soap12 = "http://www.w3.org/2003/05/soap-envelope";
    static string RunDir, DataDir;
    static readonly object Gate = new object();
    static int control;

    static void Main(string[] args)
    {
        int port = int.Parse(Environment.GetEnvironmentVariable("CLEARINGHOUSE_PORT") ?? "8085");
        RunDir = Environment.GetEnvironmentVariable("CLEARINGHOUSE_DIR") ?? "run/clearinghouse";
        DataDir = Environment.GetEnvironmentVariable("CLEARINGHOUSE_DATA") ?? "stubs/Clearinghouse/data";
        for (int i = 0; i < args.Length; i++)
        {
            if (args[i] == "--port") port = int.Parse(args[++i]);
            else if (args[i] == "--dir") RunDir = args[++i];
            else if (args[i] == "--data") DataDir = args[++i];
        }
        RunDir = Path.GetFullPath(RunDir);
        DataDir = Path.GetFullPath(DataDir);
        Directory.CreateDirectory(Path.Combine(RunDir, "mailbox"));
        control = (int)DateTime.Now.TimeOfDay.TotalSeconds * 1000;
        var listener = new HttpListener();
        // Listens on plain HTTP on the loopback address only, while the ITS and CORE endpoints it
        // stands in for are reached over HTTPS.
        listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
        listener.Start();
        Console.WriteLine("clearinghouse stand-in on 127.0.0.1:" + port + ", run folder " + RunDir + ", data " + DataDir);
        while (true)
        {
            HttpListenerContext ctx = listener.GetContext();
            ThreadPool.QueueUserWorkItem(_ => Handle(ctx));
        }
    }

    class Fault : Exception { public Fault(string m) : base(m) { } }

    static void Handle(HttpListenerContext ctx)
    {
        string soap = Soap11;
        XElement reply;
        int status = 200;
        try
        {
            string path = ctx.Request.Url.AbsolutePath.ToLowerInvariant();
            bool its = path.EndsWith("itsws.asmx"), core = path.StartsWith("/core");
            if (!its && !core)
            {
                ctx.Response.StatusCode = 404;
                ctx.Response.Close();
                return;
            }
            XElement env = XDocument.Load(ctx.Request.InputStream).Root;
            soap = env.Name.NamespaceName;
            if (env.Name.LocalName != "Envelope" || (soap != Soap11 && soap != Soap12))
            {
                soap = Soap11;
                throw new Fault("not a SOAP envelope");
            }
            XElement op = env.Element((XNamespace)soap + "Body")?.Elements().FirstOrDefault();
            if (op == null) throw new Fault("empty SOAP body");
            reply = its ? Its(op) : Core(env, op);
            Console.WriteLine(DateTime.Now.ToString("s") + " " + path + " " + op.Name.LocalName);
        }
        catch (Exception e)
        {
            status = 500;
            XNamespace s = soap;
            reply = soap == Soap12
                ? new XElement(s + "Fault", new XElement(s + "Code", new XElement(s + "Value", "soap:Sender")),
                    new XElement(s + "Reason", new XElement(s + "Text", new XAttribute(XNamespace.Xml + "lang", "en"), e.Message)))
                : new XElement(s + "Fault", new XElement("faultcode", "soap:Client"), new XElement("faultstring", e.Message));
            Console.WriteLine(DateTime.Now.ToString("s") + " fault: " + e.Message);
        }
        XNamespace ns = soap;
        var doc = new XElement(ns + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", soap),
            new XElement(ns + "Body", reply));
        var ms = new MemoryStream();
        using (XmlWriter w = XmlWriter.Create(ms, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            doc.Save(w);
        ctx.Response.StatusCode = status;
        ctx.Response.ContentType = (soap == Soap12 ? "application/soap+xml" : "text/xml") + "; charset=utf-8";
        ctx.Response.ContentLength64 = ms.Length;
        ctx.Response.OutputStream.Write(ms.ToArray(), 0, (int)ms.Length);
        ctx.Response.Close();
    }

    static string Field(XElement parent, string name) =>
        parent?.Elements().FirstOrDefault(e => e.Name.LocalName == name)?.Value;

    static bool LoginOk(string user, string pwd) =>
        Lines("logins.txt").Any(l => l.Length == 2 && l[0] == user && l[1] == pwd);

    static IEnumerable<string[]> Lines(string file) =>
        File.ReadAllLines(Path.Combine(DataDir, file)).Select(l => l.Trim())
            .Where(l => l != "" && !l.StartsWith("#")).Select(l => l.Split('|').Select(f => f.Trim()).ToArray());

    // ITS: every operation answers an ITSReturn; ErrorCode 1 = bad login, 2 = bad request.
    static XElement Its(XElement op)
    {
        string name = op.Name.LocalName;
        if (name != "GetFile" && name != "PutFile" && name != "SendRequest") throw new Fault("unknown operation " + name);
        string type = Field(op, "sMessageType");
        int code;
        string text;
        if (!LoginOk(Field(op, "sUserID"), Field(op, "sPassword")))
            (code, text) = (1, "Invalid user ID or password.");
        else if (type == null || !Regex.IsMatch(type, "^[A-Za-z0-9_.-]+$"))
            (code, text) = (2, "Invalid message type.");
        else
        {
            try
            {
                (code, text) = name == "GetFile" ? GetFile(type)
                    : name == "PutFile" ? PutFile(type, Field(op, "sEncodedPutFile"))
                    : (0, Convert.ToBase64String(Encoding.UTF8.GetBytes(Reply(new X12(Encoding.UTF8.GetString(Convert.FromBase64String(Field(op, "sEncodedRequest") ?? "")))))));
            }
            catch (Exception e) when (e is FormatException || e is InvalidDataException || e is X12Exception)
            {
                (code, text) = (2, "Invalid request: " + e.Message);
            }
        }
        XNamespace ns = ItsNs;
        return new XElement(ns + (name + "Response"), new XElement(ns + (name + "Result"),
            new XElement(ns + "ErrorCode", code), new XElement(ns + "Response", text)));
    }

    static (int, string) GetFile(string type)
    {
        lock (Gate)
        {
            string box = Path.Combine(RunDir, "mailbox", type);
            Directory.CreateDirectory(box);
            string[] files = Directory.GetFiles(box).OrderBy(f => f, StringComparer.Ordinal).ToArray();
            var ms = new MemoryStream();
            using (var zip = new ZipArchive(ms, ZipArchiveMode.Create, true))
                foreach (string f in files) zip.CreateEntryFromFile(f, Path.GetFileName(f));
            foreach (string f in files) File.Delete(f);
            return (0, Convert.ToBase64String(ms.ToArray()));
        }
    }

    static (int, string) PutFile(string type, string encoded)
    {
        byte[] data = Convert.FromBase64String(encoded ?? "");
        bool isZip = IsZip(data);
        string text = Text(data);
        if (!text.Contains("ISA")) throw new InvalidDataException("the batch holds no X12 interchange");
        lock (Gate)
        {
            string all = Path.Combine(RunDir, "submitted"), dir = Path.Combine(all, type), day = DateTime.Now.ToString("yyyyMMdd");
            Directory.CreateDirectory(dir);
            string tracking = day + (Directory.GetFiles(all, day + "*", SearchOption.AllDirectories).Length + 1).ToString("D6");
            File.WriteAllBytes(Path.Combine(dir, tracking + (isZip ? ".zip" : ".txt")), data);
            return (0, "Accepted," + tracking);
        }
    }

    static bool IsZip(byte[] data) => data.Length > 4 && data[0] == 'P' && data[1] == 'K';

    // A batch as sent: plain text, or a zip whose entries are joined.
    static string Text(byte[] data)
    {
        if (!IsZip(data)) return Encoding.UTF8.GetString(data);
        using (var zip = new ZipArchive(new MemoryStream(data)))
            return string.Concat(zip.Entries.Select(e => new StreamReader(e.Open()).ReadToEnd()));
    }

    // CORE: the envelope fields of CORE rule 2.2.0; ErrorCode Success carries the 271 in Payload.
    static XElement Core(XElement env, XElement op)
    {
        if (op.Name.LocalName != "COREEnvelopeRealTimeRequest") throw new Fault("unknown operation " + op.Name.LocalName);
        XElement token = env.Descendants().FirstOrDefault(e => e.Name.LocalName == "UsernameToken");
        string code = "Success", message = "None", payload = "";
        // A CORE envelope that carries no UsernameToken is processed here with no login check at
        // all, whereas CORE connectivity requires every submitter to authenticate.
        if (token != null && !LoginOk(Field(token, "Username"), Field(token, "Password")))
            (code, message) = ("UnAuthorized", "Invalid user name or password.");
        else if (Field(op, "PayloadType") != "X12_270_Request_005010X279A1")
            (code, message) = ("PayloadTypeIncorrect", "PayloadType must be X12_270_Request_005010X279A1.");
        else
        {
            try { payload = Reply271(new X12(Field(op, "Payload"))); }
            catch (X12Exception e) { (code, message) = ("PayloadIncorrect", e.Message); }
        }
        return new XElement((XNamespace)CoreNs + "COREEnvelopeRealTimeResponse", new XAttribute(XNamespace.Xmlns + "ns1", CoreNs),
            new XElement("PayloadType", code == "Success" ? "X12_271_Response_005010X279A1" : "CoreEnvelopeError"),
            new XElement("ProcessingMode", "RealTime"),
            new XElement("PayloadID", Guid.NewGuid().ToString()),
            new XElement("TimeStamp", DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ")),
            new XElement("SenderID", Field(op, "ReceiverID")),
            new XElement("ReceiverID", Field(op, "SenderID")),
            new XElement("CORERuleVersion", Field(op, "CORERuleVersion") ?? "2.2.0"),
            new XElement("Payload", payload),
            new XElement("ErrorCode", code),
            new XElement("ErrorMessage", message));
    }

    class X12Exception : Exception { public X12Exception(string m) : base(m) { } }

    // One interchange: separators from its ISA, segments split into elements.
    class X12
    {
        public char E, C, S;
        public List<string[]> Segs = new List<string[]>();
        public X12(string text)
        {
            text = (text ?? "").TrimStart();
            if (!text.StartsWith("ISA") || text.Length < 106) throw new X12Exception("no ISA segment");
            E = text[3];
            int p = 0;
            for (int n = 0; n < 16; n++)
                if ((p = text.IndexOf(E, p) + 1) == 0) throw new X12Exception("short ISA segment");
            C = text[p];
            S = text[p + 1];
            foreach (string raw in text.Split(S))
                if (raw.Trim() != "") Segs.Add(raw.Trim().Split(E));
        }
        public string[] First(string id) => Segs.FirstOrDefault(s => s[0] == id);
        public string Seg(params string[] el) => string.Join(E.ToString(), el).TrimEnd(E);
        // The HL blocks between ST and SE: each HL with the segments after it.
        public List<(string[] Hl, List<string[]> Segs)> Blocks()
        {
            var blocks = new List<(string[], List<string[]>)>();
            foreach (string[] s in Segs.SkipWhile(s => s[0] != "ST").TakeWhile(s => s[0] != "SE"))
                if (s[0] == "HL") blocks.Add((s, new List<string[]>()));
                else if (blocks.Count > 0) blocks[blocks.Count - 1].Item2.Add(s);
            return blocks;
        }
    }

    static string El(string[] s, int i) => s != null && i < s.Length ? s[i] : "";

    static string Reply(X12 rq)
    {
        string st = El(rq.First("ST"), 1);
        if (st == "270") return Reply271(rq);
        if (st == "276") return Reply277(rq);
        throw new X12Exception("ST01 '" + st + "' is neither 270 nor 276");
    }

    class Member { public string Payer, Id, Last, First, Type, Plan; public bool Active; }

    // members.txt: payer id (* = any)|member id|last name|first name|active or inactive|insurance type (EB04)|plan (EB05)
    static Member Find(string payer, string[] nm1)
    {
        string id = El(nm1, 8) == "MI" ? El(nm1, 9) : "";
        Func<string, string, bool> eq = (a, b) => string.Equals(a, b, StringComparison.OrdinalIgnoreCase);
        return Lines("members.txt").Where(l => l.Length >= 7)
            .Select(l => new Member { Payer = l[0], Id = l[1], Last = l[2], First = l[3], Active = eq(l[4], "active"), Type = l[5], Plan = l[6] })
            .FirstOrDefault(m => (m.Payer == "*" || eq(m.Payer, payer))
                && (id != "" ? eq(m.Id, id) : eq(m.Last, El(nm1, 3)) && eq(m.First, El(nm1, 4))));
    }

    // An HL block of a 270 or 276: the payer's id (NM1*PR, level 20) is kept for the subscriber (NM1*IL,
    // level 22) looked up after it.
    static void Look(string level, List<string[]> segs, ref string payer, ref Member m)
    {
        if (level == "20") payer = El(segs.FirstOrDefault(s => s[0] == "NM1" && El(s, 1) == "PR"), 9);
        if (level == "22") m = Find(payer, segs.FirstOrDefault(s => s[0] == "NM1" && El(s, 1) == "IL"));
    }

    // 271: the 270's HL tree answered. A known member gets EB*1 (active) or EB*6 (inactive) for each
    // EQ of the patient's level; an unknown subscriber gets AAA*N**75 and no dependent level.
    static string Reply271(X12 rq)
    {
        if (El(rq.First("ST"), 1) != "270") throw new X12Exception("not a 270");
        DateTime now = DateTime.Now;
        var body = new List<string> { rq.Seg("BHT", "0022", "11", El(rq.First("BHT"), 3), now.ToString("yyyyMMdd"), now.ToString("HHmm")) };
        var blocks = rq.Blocks();
        string payer = "";
        Member m = null;
        for (int b = 0; b < blocks.Count; b++)
        {
            var (hl, segs) = blocks[b];
            string level = El(hl, 3);
            bool patient = level == "23" || (level == "22" && !(b + 1 < blocks.Count && El(blocks[b + 1].Hl, 3) == "23"));
            Look(level, segs, ref payer, ref m);
            if (level == "23" && m == null) continue;
            body.Add(level == "22" && m == null ? rq.Seg("HL", El(hl, 1), El(hl, 2), "22", "0") : rq.Seg(hl));
            bool aaa = level == "22" && m == null, named = false;
            foreach (string[] s in segs)
            {
                if (aaa && named && s[0] != "REF" && s[0] != "N3" && s[0] != "N4")
                {
                    body.Add(rq.Seg("AAA", "N", "", "75", "C"));
                    aaa = false;
                }
                if (s[0] == "EQ") continue;
                if (s[0] == "TRN") body.Add(rq.Seg("TRN", "2", El(s, 2), El(s, 3)));
                else if (s[0] == "NM1" && El(s, 1) == "IL" && m != null) body.Add(rq.Seg("NM1", "IL", "1", m.Last, m.First, "", "", "", "MI", m.Id));
                else body.Add(rq.Seg(s));
                named |= s[0] == "NM1";
            }
            if (aaa) body.Add(rq.Seg("AAA", "N", "", "75", "C"));
            if (!patient || m == null) continue;
            var eqs = segs.Where(s => s[0] == "EQ").Select(s => El(s, 1)).DefaultIfEmpty("30");
            foreach (string svc in eqs)
                body.Add(rq.Seg("EB", m.Active ? "1" : "6", "IND", svc == "" ? "30" : svc, m.Type, m.Plan));
        }
        return Wrap(rq, "271", "HB", body);
    }

    // 277: the 276's HL tree answered; each claim (TRN*1) becomes TRN*2 + STC + its REF and DTP, with
    // AMT*T3 as STC04, then the claim's service lines from the submitted 837 (Lines837). STC01: A2:20
    // (accepted for processing) for an active member, F2:109 (denied, entity not eligible) for an
    // inactive one, A4:35 (claim not found) for an unknown one.
    static string Reply277(X12 rq)
    {
        DateTime now = DateTime.Now;
        string today = now.ToString("yyyyMMdd"), payer = "", c = rq.C.ToString();
        var body = new List<string> { rq.Seg("BHT", "0010", "08", El(rq.First("BHT"), 3), today, now.ToString("HHmm"), "DG") };
        Member m = null;
        foreach (var (hl, segs) in rq.Blocks())
        {
            body.Add(rq.Seg(hl));
            Look(El(hl, 3), segs, ref payer, ref m);
            string status = m == null ? "A4" + c + "35" : m.Active ? "A2" + c + "20" : "F2" + c + "109" + c + "IL";
            for (int i = 0; i < segs.Count; i++)
            {
                string[] s = segs[i];
                if (s[0] == "DMG" || s[0] == "AMT" || s[0] == "SVC") continue;
                if (s[0] != "TRN") { body.Add(rq.Seg(s)); continue; }
                var claim = segs.Skip(i + 1).TakeWhile(x => x[0] != "TRN").ToList();
                string amt = El(claim.FirstOrDefault(x => x[0] == "AMT" && El(x, 1) == "T3"), 2);
                body.Add(rq.Seg("TRN", "2", El(s, 2)));
                body.Add(rq.Seg("STC", status, today, "", amt, amt == "" ? "" : "0"));
                body.AddRange(claim.Where(x => x[0] != "DMG" && x[0] != "AMT" && x[0] != "SVC").Select(x => rq.Seg(x)));
                body.AddRange(Lines837(rq, El(claim.FirstOrDefault(x => x[0] == "REF" && El(x, 1) == "EJ"), 2), status, today));
                i += claim.Count;
            }
        }
        return Wrap(rq, "277", "HN", body);
    }

    // The service lines of the claim whose CLM01 is the 276's patient control number (REF*EJ), from the
    // newest batch submitted with PutFile that holds it: SVC (SV1 procedure, charge, units), STC, DTP*472.
    static List<string> Lines837(X12 rq, string pcn, string status, string today)
    {
        var o = new List<string>();
        string dir = Path.Combine(RunDir, "submitted");
        if (pcn == "" || !Directory.Exists(dir)) return o;
        foreach (string f in Directory.GetFiles(dir, "*", SearchOption.AllDirectories).OrderByDescending(File.GetLastWriteTimeUtc))
        {
            X12 b;
            try { b = new X12(Text(File.ReadAllBytes(f))); } catch (Exception e) when (e is X12Exception || e is InvalidDataException) { continue; }
            int at = b.Segs.FindIndex(x => x[0] == "CLM" && El(x, 1) == pcn);
            if (at < 0) continue;
            foreach (string[] x in b.Segs.Skip(at + 1).TakeWhile(x => x[0] != "CLM" && x[0] != "HL" && x[0] != "SE"))
                if (x[0] == "SV1")
                {
                    o.Add(rq.Seg("SVC", El(x, 1).Replace(b.C, rq.C), El(x, 2), "0", "", "", "", El(x, 4)));
                    o.Add(rq.Seg("STC", status, today));
                }
                else if (x[0] == "DTP" && El(x, 1) == "472" && o.Count > 0) o.Add(rq.Seg("DTP", "472", El(x, 2), El(x, 3)));
            break;
        }
        return o;
    }

    // ISA/GS/ST ... SE/GE/IEA around a reply, sender and receiver swapped.
    static string Wrap(X12 rq, string st, string gs01, List<string> body)
    {
        string[] isa = rq.First("ISA"), gs = rq.First("GS"), rst = rq.First("ST");
        DateTime now = DateTime.Now;
        int ctl = Interlocked.Increment(ref control) % 1000000000;
        string version = El(rst, 3) != "" ? El(rst, 3) : El(gs, 8);
        var o = new List<string>
        {
            rq.Seg("ISA", "00", "          ", "00", "          ", El(isa, 7), El(isa, 8), El(isa, 5), El(isa, 6),
                now.ToString("yyMMdd"), now.ToString("HHmm"), El(isa, 11), El(isa, 12), ctl.ToString("D9"), "0", El(isa, 15), rq.C.ToString()),
            rq.Seg("GS", gs01, El(gs, 3), El(gs, 2), now.ToString("yyyyMMdd"), now.ToString("HHmm"), ctl.ToString(), "X", version),
            rq.Seg("ST", st, "0001", version)
        };
        o.AddRange(body);
        o.Add(rq.Seg("SE", (body.Count + 2).ToString(), "0001"));
        o.Add(rq.Seg("GE", "1", ctl.ToString()));
        o.Add(rq.Seg("IEA", "1", ctl.ToString("D9")));
        return string.Concat(o.Select(x => x + rq.S));
    }
}
