// Stand-in for SAP Crystal Reports for .NET (CrystalDecisions.CrystalReports.Engine, .Shared,
// .ReportSource, .Windows.Forms): only the members PremiumTime calls. A report keeps the data source
// and parameter values it is given; the viewer shows the report's name, parameters and rows as plain
// text. The .rpt layouts are not read.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Text;

namespace CrystalDecisions.Shared
{
    public interface IParameterField
    {
        string Name { get; }
    }

    public class ExportOptions { }

    public class RequestContext { }
}

namespace CrystalDecisions.ReportSource
{
    using CrystalDecisions.CrystalReports.Engine;
    using CrystalDecisions.Shared;

    public interface ICachedReport
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(RequestContext request);
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromHours(2);
    }
}

namespace CrystalDecisions.CrystalReports.Engine
{
    using CrystalDecisions.Shared;

    public class ReportDocument : Component
    {
        internal readonly List<KeyValuePair<string, object>> parameters = new List<KeyValuePair<string, object>>();
        private readonly List<DataTable> tables = new List<DataTable>();

        public ReportDocument() { }

        // Crystal reads the rows when they are bound, so a copy is kept.
        public void SetDataSource(DataTable dataTable)
        {
            tables.Clear();
            tables.Add(dataTable.Copy());
        }

        // A layout reads the tables it names; with no layout, the set's filled tables stand for them.
        public void SetDataSource(DataSet dataSet)
        {
            tables.Clear();
            foreach (DataTable t in dataSet.Tables) if (t.Rows.Count > 0) tables.Add(t.Copy());
        }

        public void SetParameterValue(string name, object val)
        {
            // Names match case-insensitively, and a name that is not yet known is added; in
            // Crystal the names come from the parameter fields the loaded report defines.
            int i = parameters.FindIndex(p => string.Equals(p.Key, name, StringComparison.OrdinalIgnoreCase));
            if (i >= 0) parameters[i] = new KeyValuePair<string, object>(parameters[i].Key, val);
            else parameters.Add(new KeyValuePair<string, object>(name, val));
        }

        public ReportDefinition ReportDefinition => new ReportDefinition();
        public DataDefinition DataDefinition => new DataDefinition(this);

        public virtual string ReportName => GetType().Name;

        /// <summary>The report as plain text: name, parameters in the order set, then each table's rows.</summary>
        public string RenderText()
        {
            var sb = new StringBuilder();
            sb.AppendLine("REPORT " + ReportName);
            foreach (var p in parameters) sb.AppendLine("PARAM " + p.Key + "=" + Format(p.Value));
            foreach (DataTable t in tables)
            {
                sb.AppendLine("TABLE " + (string.IsNullOrEmpty(t.TableName) ? "(unnamed)" : t.TableName) + " ROWS=" + t.Rows.Count);
                sb.AppendLine(string.Join("\t", t.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
                foreach (DataRow r in t.Rows)
                    sb.AppendLine(string.Join("\t", r.ItemArray.Select(Format)));
            }
            return sb.ToString();
        }

        private static string Format(object v)
        {
            if (v == null || v is DBNull) return "";
            if (v is DateTime d) return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
            if (v is byte[] b) return "<" + b.Length + " bytes>";
            if (v is IFormattable f) return f.ToString(null, CultureInfo.InvariantCulture);
            return v.ToString();
        }
    }

    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }
        public override string ReportName => ResourceName ?? base.ReportName;
    }

    public class ReportDefinition
    {
        public Sections Sections => new Sections();
    }

    public class Sections
    {
        /// <summary>
        /// Any index gives a new section named after it, e.g. 0 gives "Section1"; in Crystal the
        /// sections come from the report's layout.
        /// </summary>
        public Section this[int index] => new Section { Name = "Section" + (index + 1) };
    }

    public class Section
    {
        public string Name { get; set; }
    }

    public class DataDefinition
    {
        private readonly ReportDocument report;
        internal DataDefinition(ReportDocument report) { this.report = report; }
        public ParameterFieldDefinitions ParameterFields => new ParameterFieldDefinitions(report);
    }

    public class ParameterFieldDefinitions
    {
        private readonly ReportDocument report;
        internal ParameterFieldDefinitions(ReportDocument report) { this.report = report; }
        /// <summary>
        /// Fields are indexed in the order SetParameterValue first added them, and only parameters
        /// that were set exist; Crystal lists every field the report defines, set or not.
        /// </summary>
        public ParameterFieldDefinition this[int index] => new ParameterFieldDefinition(report.parameters[index].Key);
    }

    public class ParameterFieldDefinition : IParameterField
    {
        internal ParameterFieldDefinition(string name) { Name = name; }
        public string Name { get; }
    }
}

namespace CrystalDecisions.Windows.Forms
{
    using System.Drawing;
    using CrystalDecisions.CrystalReports.Engine;
    using CrystalDecisions.ReportSource;

    public class CrystalReportViewer : System.Windows.Forms.UserControl
    {
        private readonly System.Windows.Forms.TextBox box = new System.Windows.Forms.TextBox
        {
            Multiline = true, ReadOnly = true, WordWrap = false, Dock = System.Windows.Forms.DockStyle.Fill,
            ScrollBars = System.Windows.Forms.ScrollBars.Both, Font = new Font(FontFamily.GenericMonospace, 9f)
        };
        private object reportSource;

        public CrystalReportViewer() { Controls.Add(box); }

        public int ActiveViewIndex { get; set; }
        public string SelectionFormula { get; set; }
        public string ViewTimeSelectionFormula { get; set; }

        public object ReportSource
        {
            get => reportSource;
            set
            {
                reportSource = value;
                var doc = value is ICachedReport cached ? cached.CreateReport() : value as ReportDocument;
                box.Text = doc != null ? doc.RenderText() : Convert.ToString(value, CultureInfo.InvariantCulture);
            }
        }

        /// <summary>The text shown in the viewer.</summary>
        [Browsable(false)]
        public override string Text { get => box.Text; set => box.Text = value; }
    }
}
