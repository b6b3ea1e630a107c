// STAND-IN for the telephony board and its ActiveX control, which are a device that can't be had
// here (and there is no COM). It keeps the board's layout and each port's state in memory, answers
// the calls Form1 makes through AxvoicerlibLib.Axvoicerlib and raises the events that follow from
// them on the UI thread, its time kept by WinForms timers. Board is the far end of each port (the
// phone on FXS, the line on FXO) for tests and tries. Written from this repository's callers.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace voicerlibLib
{
    public enum dvoicerlibInterface { iDigital = 1, iFXO = 2, iFX = 3, iGSM = 4, iFXS = 5 }

    public enum dvoicerlibStopCode { sscUser, sscDigit, sscEndOfMessage }

    public enum dvoicerlibStatusCode { scMaxDigits, scTerminator, scDigitsTimeOut, scInterDigitTimeOut }

    /// <summary>The control's interface: the members Form1 calls through vlib.</summary>
    public interface _Dvoicerlib
    {
        bool DriverEnabled { get; }
        short CardsCount { get; }
        string ConfigPath { get; set; }
        string StockSigPath { get; set; }
        short StartVoicerLib();
        short ShutdownVoicerLib();
        short GetCardsCount();
        short GetPortsCount();
        int GetPortCardType(short port);
        short GetPortInterface(short port);
        int GetVersion(short card);
        short GetLibVersion(IntPtr buffer, short library);
        short GetCardInfo(short card, IntPtr buffer);
        short SetDetectionType(short port, short type, short enable);
        short SetSilenceThreshold(short port, short level);
        short CreateCallProgress(short port, string file);
        short EnableCallProgress(short port, short mode);
        short DisableCallProgress(short port);
        short DestroyCallProgress(short port);
        short PickUp(short port, short rings);
        short HangUp(short port);
        short Dial(short port, string number, short pause, short option);
        short Flash(short port, short time, short pause);
        short SetFlash(short port, short minTime, short maxTime);
        short SetRing(short port, short on, short cadence);
        short GenerateMF(short port, short tone, short option);
        short GetDigits(short port, short maxDigits, string terminators, int timeOut, int interDigitTimeOut);
        string ReadDigits(short port);
        short ClearDigits(short port);
        string GetNameID(short port);
        short EnablePulseDetection(short port, short sensitivity);
        short DisablePulseDetection(short port);
        short EnableFSKDetection(short port, short enable, short option);
        short SetTwist(short port, short twist1, short twist2);
        short SetGSMMode(short mode);
        short SetPlayFormat(short port, short format);
        short SetRecordFormat(short port, short format);
        short SetRecordGain(short port, short gain);
        short EnableInputBuffer(short port, short option);
        short DisableInputBuffer(short port);
        short PlayFile(short port, string file, string terminators, int position);
        short StopPlayFile(short port);
        short RecordFile(short port, string file, string terminators);
        short StopRecordFile(short port);
        short PlayCurrency(short port, string text, string terminators, short option);
        short PlayDate(short port, string text, string pattern, string terminators, short option);
        short PlayTime(short port, string text, string terminators, short option);
        short PlayNumber(short port, string text, string terminators, short option);
        short PlayCardinal(short port, string text, string terminators, short option);
    }

    /// <summary>The control's event interface: one method per event.</summary>
    public interface _DvoicerlibEvents
    {
        void OnChannel(short oldPort, short newPort);
        void OnNameID(short port, string name);
        void OnText(short port);
        void OnReverseCharging(short port);
        void OnErrorNodeConfig(short card, short span, short alarmCode, short alarmData);
        void OnAfterDial(short port);
        void OnAudioSignalDetected(short port, int signalCode);
        void OnCallerID(short port, string number);
        void OnDigitDetected(short port, short digit);
        void OnDigitsReceived(short port, dvoicerlibStatusCode status);
        void OnErrorDetected(short card, int errorCode);
        void OnFaxDetected(short port);
        void OnFlashDetected(short port);
        void OnLineOff(short port);
        void OnLineReady(short port);
        void OnPlayStart(short port);
        void OnPlayStop(short port, dvoicerlibStopCode stopStatus);
        void OnRecording(short port, int elapsedTime);
        void OnRecordStart(short port);
        void OnRecordStop(short port, dvoicerlibStopCode stopStatus);
        void OnRingDetected(short port);
    }

    /// <summary>One card of the board: its type, its firmware version and its ports' interfaces.</summary>
    public class Card
    {
        public int Type, Firmware;
        public dvoicerlibInterface[] Ports;

        public Card(int type, int firmware, params dvoicerlibInterface[] ports) { Type = type; Firmware = firmware; Ports = ports; }
    }

    /// <summary>
    /// The board's layout, read when the driver starts, and the far end of each port of the control
    /// made last: what a caller, a phone or the card itself would do.
    /// </summary>
    public static class Board
    {
        const dvoicerlibInterface FXO = dvoicerlibInterface.iFXO, FXS = dvoicerlibInterface.iFXS;

        /// <summary>By default one card of type 22032 with 8 ports: 1-4 FXO, 5-8 FXS.</summary>
        public static Card[] Layout = { new Card(22032, 0x102, FXO, FXO, FXO, FXO, FXS, FXS, FXS, FXS) };

        internal static voicerlib Control;

        /// <summary>What the last command that sets it left on the port, or null.</summary>
        public static string Setting(short port, string name)
        {
            string value;
            return Control.ports[port].Settings.TryGetValue(name, out value) ? value : null;
        }

        /// <summary>Lifting the handset stops the ringing.</summary>
        public static void LiftHandset(short port)
        {
            Control.ports[port].Settings.Remove("Ring");
            Control.Raise(s => s.OnLineReady(port));
        }

        public static void ReplaceHandset(short port) { Control.Raise(s => s.OnLineOff(port)); }

        public static void PressKeys(short port, string keys) { Control.Keys(port, keys); }

        public static void Flash(short port) { Control.Raise(s => s.OnFlashDetected(port)); }

        public static void Ring(short port) { Control.Raise(s => s.OnRingDetected(port)); }

        public static void SendCallerID(short port, string number, string name)
        {
            Control.ports[port].Name = name;
            Control.Raise(s => s.OnCallerID(port, number));
            Control.Raise(s => s.OnNameID(port, name));
        }

        public static void SendFax(short port) { Control.Raise(s => s.OnFaxDetected(port)); }

        public static void SendAudioSignal(short port, int signalCode) { Control.Raise(s => s.OnAudioSignalDetected(port, signalCode)); }

        public static void CardError(short card, int errorCode) { Control.Raise(s => s.OnErrorDetected(card, errorCode)); }
    }

    internal class Port
    {
        public Card Card;
        public dvoicerlibInterface Interface;
        public Dictionary<string, string> Settings = new Dictionary<string, string>();
        public string Digits = "", Name = "", PlayEnd = "", RecordEnd = "", DigitsEnd = "";
        public Timer Play, Record, Collect, InterDigit;
        public int MaxDigits, InterDigitTimeOut, Elapsed;
    }

    /// <summary>The control. Every command returns 0 on good input, else one of the Err codes.</summary>
    public class voicerlib : _Dvoicerlib
    {
        public const short ErrNotStarted = 1, ErrNotOnBoard = 2, ErrNoFile = 3, ErrText = 4, ErrDigit = 5, ErrIdle = 6, ErrNoBoard = 7, ErrArgument = 8;
        const string DialDigits = "0123456789*#ABCD";
        static readonly CultureInfo PtBr = new CultureInfo("pt-BR");

        _DvoicerlibEvents sink;
        Card[] cards = new Card[0];
        // Index 0 holds the board's own settings; ports are numbered from 1.
        internal Port[] ports = { new Port() };

        public voicerlib() { Board.Control = this; }

        /// <summary>Takes the sink that the control's events are raised on.</summary>
        public void Advise(_DvoicerlibEvents sink) { this.sink = sink; }

        public bool DriverEnabled { get; private set; }
        public string ConfigPath { get; set; }
        public string StockSigPath { get; set; }
        public short CardsCount { get { return (short)cards.Length; } }

        public short StartVoicerLib()
        {
            if (Board.Layout.Length == 0) return ErrNoBoard;
            cards = Board.Layout;
            ports = new[] { new Port() }.Concat(cards.SelectMany(c => c.Ports.Select(i => new Port { Card = c, Interface = i }))).ToArray();
            DriverEnabled = true;
            return 0;
        }

        public short ShutdownVoicerLib()
        {
            if (!DriverEnabled) return ErrNotStarted;
            foreach (Port p in ports)
            {
                Stop(ref p.Play);
                Stop(ref p.Record);
                Stop(ref p.Collect);
                Stop(ref p.InterDigit);
            }
            DriverEnabled = false;
            return 0;
        }

        public short GetCardsCount() { return CardsCount; }
        public short GetPortsCount() { return (short)(ports.Length - 1); }
        public int GetPortCardType(short port) { return Check(port) == 0 ? ports[port].Card.Type : 0; }
        public short GetPortInterface(short port) { return (short)(Check(port) == 0 ? ports[port].Interface : 0); }
        public int GetVersion(short card) { return card >= 1 && card <= cards.Length ? cards[card - 1].Firmware : 0; }

        /// <summary>Library 0 is the DLL and 1 the control: both are this assembly here.</summary>
        public short GetLibVersion(IntPtr buffer, short library)
        {
            return library == 0 || library == 1 ? Write(buffer, GetType().Assembly.GetName().Version.ToString()) : ErrArgument;
        }

        public short GetCardInfo(short card, IntPtr buffer)
        {
            if (card < 1 || card > cards.Length) return ErrNotOnBoard;
            Card c = cards[card - 1];
            return Write(buffer, "Card " + card + ": type " + c.Type + ", " + c.Ports.Length + " ports, firmware " + c.Firmware.ToString("X"));
        }

        public short SetDetectionType(short port, short type, short enable) { return Keep(port, "DetectionType" + type, enable); }
        public short SetSilenceThreshold(short port, short level) { return Keep(port, "SilenceThreshold", level); }
        public short CreateCallProgress(short port, string file) { return Keep(port, "CallProgress", file); }
        public short EnableCallProgress(short port, short mode) { return Keep(port, "CallProgressEnabled", mode); }
        public short DisableCallProgress(short port) { return Keep(port, "CallProgressEnabled", null); }
        public short DestroyCallProgress(short port) { return Keep(port, "CallProgress", null); }
        public short PickUp(short port, short rings) { return Keep(port, "OffHook", rings); }

        /// <summary>Going on hook ends what the port plays or records.</summary>
        public short HangUp(short port)
        {
            short r = Keep(port, "OffHook", null);
            if (r == 0)
            {
                End(ref ports[port].Play, s => s.OnPlayStop(port, dvoicerlibStopCode.sscEndOfMessage));
                End(ref ports[port].Record, s => s.OnRecordStop(port, dvoicerlibStopCode.sscEndOfMessage));
            }
            return r;
        }

        /// <summary>Keeps the number; OnAfterDial follows once it is sent, a tenth of a second a digit.</summary>
        public short Dial(short port, string number, short pause, short option)
        {
            short r = Check(port);
            if (r == 0 && number.Any(c => DialDigits.IndexOf(c) < 0)) r = ErrDigit;
            if (r != 0) return r;
            After(100 * number.Length, false, () => Raise(s => s.OnAfterDial(port)));
            return Keep(port, "Dial", number);
        }

        public short Flash(short port, short time, short pause) { return Keep(port, "Flash", time, pause); }
        public short SetFlash(short port, short minTime, short maxTime) { return Keep(port, "FlashTimes", minTime, maxTime); }
        public short SetRing(short port, short on, short cadence) { return Keep(port, "Ring", on == 0 ? null : new object[] { cadence }); }
        public short GenerateMF(short port, short tone, short option) { return Keep(port, "MF", tone, option); }
        public short EnablePulseDetection(short port, short sensitivity) { return Keep(port, "PulseDetection", sensitivity); }
        public short DisablePulseDetection(short port) { return Keep(port, "PulseDetection", null); }
        public short EnableFSKDetection(short port, short enable, short option) { return Keep(port, "FSKDetection", enable, option); }
        public short SetTwist(short port, short twist1, short twist2) { return Keep(port, "Twist", twist1, twist2); }
        public short SetPlayFormat(short port, short format) { return Keep(port, "PlayFormat", format); }
        public short SetRecordFormat(short port, short format) { return Keep(port, "RecordFormat", format); }
        public short SetRecordGain(short port, short gain) { return Keep(port, "RecordGain", gain); }
        public short EnableInputBuffer(short port, short option) { return Keep(port, "InputBuffer", option); }
        public short DisableInputBuffer(short port) { return Keep(port, "InputBuffer", null); }

        public short SetGSMMode(short mode)
        {
            if (!DriverEnabled) return ErrNotStarted;
            ports[0].Settings["GSMMode"] = mode.ToString();
            return 0;
        }

        /// <summary>Collection ends on a terminator, at maxDigits, or on either time-out (in ms).</summary>
        public short GetDigits(short port, short maxDigits, string terminators, int timeOut, int interDigitTimeOut)
        {
            short r = Check(port);
            if (r != 0) return r;
            Port p = ports[port];
            Stop(ref p.InterDigit);
            Stop(ref p.Collect);
            p.MaxDigits = maxDigits;
            p.DigitsEnd = terminators ?? "";
            p.InterDigitTimeOut = interDigitTimeOut;
            p.Collect = After(timeOut, false, () => EndDigits(port, dvoicerlibStatusCode.scDigitsTimeOut));
            return 0;
        }

        public string ReadDigits(short port) { return Check(port) == 0 ? ports[port].Digits : ""; }
        public string GetNameID(short port) { return Check(port) == 0 ? ports[port].Name : ""; }

        public short ClearDigits(short port)
        {
            short r = Check(port);
            if (r == 0) ports[port].Digits = "";
            return r;
        }

        /// <summary>A file plays for its length at 8000 bytes a second.</summary>
        public short PlayFile(short port, string file, string terminators, int position)
        {
            short r = Check(port);
            return r != 0 ? r : !File.Exists(file) ? ErrNoFile : Play(port, terminators, (int)(new FileInfo(file).Length / 8));
        }

        public short StopPlayFile(short port)
        {
            short r = Check(port);
            return r != 0 ? r : End(ref ports[port].Play, s => s.OnPlayStop(port, dvoicerlibStopCode.sscUser)) ? (short)0 : ErrIdle;
        }

        public short RecordFile(short port, string file, string terminators)
        {
            short r = Check(port);
            if (r != 0) return r;
            Port p = ports[port];
            Stop(ref p.Record);
            p.RecordEnd = terminators ?? "";
            p.Elapsed = 0;
            p.Record = After(0, false, () =>
            {
                Raise(s => s.OnRecordStart(port));
                p.Record = After(1000, true, () => Raise(s => s.OnRecording(port, ++p.Elapsed)));
            });
            return 0;
        }

        public short StopRecordFile(short port)
        {
            short r = Check(port);
            return r != 0 ? r : End(ref ports[port].Record, s => s.OnRecordStop(port, dvoicerlibStopCode.sscUser)) ? (short)0 : ErrIdle;
        }

        public short PlayCurrency(short port, string text, string terminators, short option)
        {
            return Speak(port, decimal.TryParse(text, NumberStyles.Number, PtBr, out _), terminators);
        }

        /// <summary>The pattern names the day, month and year as d, m and y, e.g. "d/m/y".</summary>
        public short PlayDate(short port, string text, string pattern, string terminators, short option)
        {
            string format = pattern.Replace('m', 'M').Replace("y", "yyyy");
            return Speak(port, DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, out _), terminators);
        }

        public short PlayTime(short port, string text, string terminators, short option)
        {
            string[] formats = { "H:mm", "H:mm:ss" };
            return Speak(port, DateTime.TryParseExact(text, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, out _), terminators);
        }

        public short PlayNumber(short port, string text, string terminators, short option)
        {
            return Speak(port, decimal.TryParse(text, NumberStyles.Number, PtBr, out _), terminators);
        }

        /// <summary>A cardinal is a whole number.</summary>
        public short PlayCardinal(short port, string text, string terminators, short option)
        {
            return Speak(port, long.TryParse(text, NumberStyles.Integer, PtBr, out _), terminators);
        }

        short Speak(short port, bool readable, string terminators)
        {
            short r = Check(port);
            return r != 0 ? r : !readable ? ErrText : Play(port, terminators, 0);
        }

        short Play(short port, string terminators, int milliseconds)
        {
            Port p = ports[port];
            Stop(ref p.Play);
            p.PlayEnd = terminators ?? "";
            p.Play = After(0, false, () =>
            {
                Raise(s => s.OnPlayStart(port));
                p.Play = After(milliseconds, false, () => End(ref p.Play, s => s.OnPlayStop(port, dvoicerlibStopCode.sscEndOfMessage)));
            });
            return 0;
        }

        /// <summary>A key from the far end: kept for ReadDigits, and the end of what it terminates.</summary>
        internal void Keys(short port, string keys)
        {
            Port p = ports[port];
            foreach (char key in keys)
            {
                p.Digits += key;
                Raise(s => s.OnDigitDetected(port, (short)key));
                if (p.PlayEnd.IndexOf(key) >= 0) End(ref p.Play, s => s.OnPlayStop(port, dvoicerlibStopCode.sscDigit));
                if (p.RecordEnd.IndexOf(key) >= 0) End(ref p.Record, s => s.OnRecordStop(port, dvoicerlibStopCode.sscDigit));
                if (p.Collect == null) continue;
                if (p.DigitsEnd.IndexOf(key) >= 0) EndDigits(port, dvoicerlibStatusCode.scTerminator);
                else if (p.Digits.Length >= p.MaxDigits) EndDigits(port, dvoicerlibStatusCode.scMaxDigits);
                else
                {
                    Stop(ref p.InterDigit);
                    p.InterDigit = After(p.InterDigitTimeOut, false, () => EndDigits(port, dvoicerlibStatusCode.scInterDigitTimeOut));
                }
            }
        }

        void EndDigits(short port, dvoicerlibStatusCode status)
        {
            Stop(ref ports[port].InterDigit);
            End(ref ports[port].Collect, s => s.OnDigitsReceived(port, status));
        }

        internal void Raise(Action<_DvoicerlibEvents> e)
        {
            if (DriverEnabled && sink != null) e(sink);
        }

        short Check(short port)
        {
            return !DriverEnabled ? ErrNotStarted : port < 1 || port >= ports.Length ? ErrNotOnBoard : (short)0;
        }

        /// <summary>Keeps the values a command sets on the port under its name; no values clear it.</summary>
        short Keep(short port, string name, params object[] values)
        {
            short r = Check(port);
            if (r == 0 && values == null) ports[port].Settings.Remove(name);
            else if (r == 0) ports[port].Settings[name] = string.Join(" ", values);
            return r;
        }

        /// <summary>Ends what the timer runs and raises its stop event; false when nothing runs.</summary>
        bool End(ref Timer timer, Action<_DvoicerlibEvents> stopEvent)
        {
            if (timer == null) return false;
            Stop(ref timer);
            Raise(stopEvent);
            return true;
        }

        static void Stop(ref Timer timer)
        {
            if (timer != null) timer.Dispose();
            timer = null;
        }

        static Timer After(int milliseconds, bool repeat, Action action)
        {
            Timer timer = new Timer { Interval = Math.Max(1, milliseconds) };
            timer.Tick += delegate
            {
                if (!repeat) timer.Dispose();
                action();
            };
            timer.Start();
            return timer;
        }

        static short Write(IntPtr buffer, string text)
        {
            byte[] bytes = Encoding.ASCII.GetBytes(text + "\0");
            Marshal.Copy(bytes, 0, buffer, bytes.Length);
            return 0;
        }
    }
}
