// Stand-in for the engine's ActiveX control (AxFAENGINELib6.AxEng). The real control talks to the
// factory devices through COM; neither COM nor ActiveX hosting exist here, so this plain control
// plays the device from a text file instead: FAENGINE_DEVICE names it (default: device.txt in the
// current folder), one tag a line, "TagPath=Value" with an integer value. A value that is not an
// integer is a tag that can't be read. The file is read on every call.

namespace AxFAENGINELib6
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.IO;
    using System.Linq;
    using System.Windows.Forms;

    public class _DFAEngineEvents_ValueChangedEvent
    {
        public string tagPath;
        public object value;

        public _DFAEngineEvents_ValueChangedEvent(string tagPath, object value)
        {
            this.tagPath = tagPath;
            this.value = value;
        }
    }

    public class _DFAEngineEvents_ValueStateChangedEvent
    {
        public string tagPath;
        public object value;
        public bool state;

        public _DFAEngineEvents_ValueStateChangedEvent(string tagPath, object value, bool state)
        {
            this.tagPath = tagPath;
            this.value = value;
            this.state = state;
        }
    }

    public delegate void _DFAEngineEvents_ValueChangedEventHandler(object sender, _DFAEngineEvents_ValueChangedEvent e);

    public delegate void _DFAEngineEvents_ValueStateChangedEventHandler(object sender, _DFAEngineEvents_ValueStateChangedEvent e);

    public class AxEng : Control, ISupportInitialize
    {
        private const int ErrTagNotFound = 1;
        private const int ErrNoAnswer = 2;

        private readonly Timer monitor = new Timer { Interval = 500 };
        private Dictionary<string, string> lastLook = new Dictionary<string, string>();

        public AxEng()
        {
            monitor.Tick += (sender, e) => Look();
        }

        public event _DFAEngineEvents_ValueChangedEventHandler ValueChanged;

        public event _DFAEngineEvents_ValueStateChangedEventHandler ValueStateChanged;

        /// <summary>
        /// Here OcxState is an ordinary stored property that nothing reads; on an AxHost control it
        /// holds the persisted state of the ActiveX control and is applied to it when the control
        /// is created.
        /// </summary>
        public AxHost.State OcxState { get; set; }

        public int ErrCode { get; private set; }

        public string ErrMessage { get; private set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
            monitor.Start();
        }

        public object GetVal(string tagPath)
        {
            object value = null;
            ReadVal(tagPath, ref value);
            return value;
        }

        public bool ReadVal(string tagPath, ref object value)
        {
            var device = ReadDevice();
            if (!device.ContainsKey(tagPath))
            {
                return Fail(ErrTagNotFound, "Tag " + tagPath + " is not in the device.");
            }
            value = Parse(device[tagPath]);
            return value != null || Fail(ErrNoAnswer, "The device does not answer for " + tagPath + ".");
        }

        public bool WriteVals(int count, object tagPaths, object values, ref object results)
        {
            var paths = (Array)tagPaths;
            var vals = (Array)values;
            if (count > paths.Length || count > vals.Length)
            {
                return false;
            }
            var device = ReadDevice();
            var written = new bool[count];
            for (int i = 0; i < count; i++)
            {
                var path = Convert.ToString(paths.GetValue(i));
                int value;
                if (path != null && device.ContainsKey(path) && int.TryParse(Convert.ToString(vals.GetValue(i)), out value))
                {
                    device[path] = value.ToString();
                    written[i] = true;
                }
            }
            File.WriteAllLines(DevicePath, device.Select(tag => tag.Key + "=" + tag.Value));
            results = written;
            return true;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                monitor.Dispose();
            }
            base.Dispose(disposing);
        }

        private static string DevicePath
        {
            get { return Environment.GetEnvironmentVariable("FAENGINE_DEVICE") ?? "device.txt"; }
        }

        // The tags in the order of the file; Dictionary keeps that order while no tag is removed.
        private static Dictionary<string, string> ReadDevice()
        {
            var device = new Dictionary<string, string>();
            if (File.Exists(DevicePath))
            {
                foreach (var line in File.ReadAllLines(DevicePath))
                {
                    int eq = line.IndexOf('=');
                    if (eq > 0)
                    {
                        device[line.Substring(0, eq).Trim()] = line.Substring(eq + 1).Trim();
                    }
                }
            }
            return device;
        }

        private static object Parse(string text)
        {
            int value;
            return int.TryParse(text, out value) ? (object)value : null;
        }

        private bool Fail(int code, string message)
        {
            ErrCode = code;
            ErrMessage = message;
            return false;
        }

        private void Look()
        {
            var device = ReadDevice();
            foreach (var tag in device)
            {
                string last;
                if (lastLook.TryGetValue(tag.Key, out last) && last == tag.Value)
                {
                    continue;
                }
                var value = Parse(tag.Value);
                if (value != null && ValueChanged != null)
                {
                    ValueChanged(this, new _DFAEngineEvents_ValueChangedEvent(tag.Key, value));
                }
                if (ValueStateChanged != null)
                {
                    ValueStateChanged(this, new _DFAEngineEvents_ValueStateChangedEvent(tag.Key, value, value != null));
                }
            }
            lastLook = device;
        }
    }
}
