// Stand-in for the platform's logging assembly (Milerel.Logging): writes to standard error
// at or above the level that the host's appSettings "Milerel.LogLevel" names (default Error).
using System;
using System.Configuration;

namespace Milerel.Logging
{
    public static class LogManager
    {
        public static Logger GetCurrentClassLogger() { return new Logger(); }
    }

    public class Logger
    {
        static readonly string[] Levels = { "Trace", "Debug", "Info", "Warn", "Error", "Off" };
        static int Threshold
        {
            get
            {
                int i = Array.IndexOf(Levels, ConfigurationManager.AppSettings["Milerel.LogLevel"] ?? "Error");
                return i < 0 ? 4 : i;
            }
        }
        public bool IsDebugEnabled { get { return Threshold <= 1; } }
        void Write(int level, string message, object[] args, Exception ex = null)
        {
            if (level < Threshold) return;
            string text = args != null && args.Length > 0 ? string.Format(message, args) : message;
            Console.Error.WriteLine(Levels[level].ToUpperInvariant() + " " + text + (ex == null ? "" : " " + ex));
        }
        public void Trace(string message, params object[] args) { Write(0, message, args); }
        public void Debug(string message, params object[] args) { Write(1, message, args); }
        public void Info(string message, params object[] args) { Write(2, message, args); }
        public void Warn(string message, params object[] args) { Write(3, message, args); }
        public void Error(string message, params object[] args) { Write(4, message, args); }
        public void DebugException(string message, Exception ex) { Write(1, message, null, ex); }
        public void ErrorException(string message, Exception ex) { Write(4, message, null, ex); }
    }
}
