/*
 * Produces an endless mono sine tone as a NAudio stream. Each Read fills the caller's buffer with
 * 32-bit samples and advances the shared time counter, so the next read continues the waveform
 * where the last one stopped. frequency is public and is read anew for every sample, and flag is
 * true only while Read is filling a buffer.
 */
using System;
using NAudio.Wave;

namespace Spectrum
{
    public class WaveTone : WaveStream
    {
        public double frequency;
       
        private double amplitude;
        private double time;
        private double samplerate;
        public bool flag;

        public WaveTone(double f,double a,double s)
        {
            time = 0;
            frequency = f; //周波数を設定
            amplitude = a; //振幅を設定
            samplerate = s;
        }

        //長さ
        public override long Length
        {
            // Reports the largest possible length, so readers treat the tone as never ending.
            get { return Int64.MaxValue; }
        }

        public override long Position
        {get;set;}

        public override WaveFormat WaveFormat
        {
            // Uses 96000 samples per second, 32 bits and one channel, so each sample takes 4
            // bytes.
            get { return new WaveFormat(96000, 32, 1); }
        }


        //実際の信号生成
        public override int Read(byte[] buffer, int offset, int count) //buffer:配列 offset:先頭 count:量
        {
            flag = true;
            // When count isn't a multiple of 4, the leftover bytes are not written.
            int sampleCount = count / 4;
            for (int n = 0; n < sampleCount; n++)
            {
                // 音の大きさと周波数を指定して正弦波を作る
                double wave = amplitude * Math.Sin(2 * Math.PI * frequency * time);
                time += 1 / samplerate;
                // Scales the wave to the full int range; amplitude 0.5 gives a peak of 1073741824.
                int t_value = (int)Math.Round(wave * int.MaxValue);
                // Writes the least significant byte first (little-endian).
                buffer[offset + n * 4] = (byte)(t_value & 0xFF);
                buffer[offset + n * 4 + 1] = (byte)((t_value & 0xFF00) >> 8);
                buffer[offset + n * 4 + 2] = (byte)((t_value & 0xFF0000) >> 16);
                buffer[offset + n * 4 + 3] = (byte)((t_value & 0xFF000000) >> 24);
            }
            flag = false;
            return count;
        }
    }
}
