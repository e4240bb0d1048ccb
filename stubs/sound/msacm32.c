/*
 * Stand-in for the Windows msacm32.dll (Audio Compression Manager) and its MP3 codec, for
 * running this program under Mono on Linux: the entry points NAudio 1.10's Mp3FileReader calls
 * (through AcmMp3FrameDecompressor) to turn MP3 frames into 16-bit PCM. The decoding is done
 * by Debian's libmpg123. Mono finds it as libmsacm32.so / libMsacm32.so (NAudio spells the
 * library both ways) on LD_LIBRARY_PATH.
 * Only MP3 (WAVE_FORMAT_MPEGLAYER3) to 16-bit PCM of the same rate and channels is offered.
 */
#include <mpg123.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

#define EXPORT __attribute__((visibility("default")))

enum { MMSYSERR_NOERROR = 0, MMSYSERR_INVALHANDLE = 5, MMSYSERR_NOMEM = 7, MMSYSERR_INVALPARAM = 11,
       ACMERR_NOTPOSSIBLE = 512, ACMERR_UNPREPARED = 514 };
enum { WAVE_FORMAT_PCM = 1, WAVE_FORMAT_MPEGLAYER3 = 0x55 };
enum { ACM_FORMATSUGGESTF_WFORMATTAG = 0x10000, ACM_FORMATSUGGESTF_NCHANNELS = 0x20000,
       ACM_FORMATSUGGESTF_NSAMPLESPERSEC = 0x40000, ACM_FORMATSUGGESTF_WBITSPERSAMPLE = 0x80000 };
enum { ACM_STREAMOPENF_QUERY = 1, ACM_STREAMSIZEF_DESTINATION = 1, ACM_STREAMCONVERTF_START = 0x10 };
enum { STATUSF_DONE = 0x10000, STATUSF_PREPARED = 0x20000 };

#pragma pack(push, 2)
typedef struct {
    uint16_t wFormatTag, nChannels;
    uint32_t nSamplesPerSec, nAvgBytesPerSec;
    uint16_t nBlockAlign, wBitsPerSample, cbSize;
} WAVEFORMATEX;
#pragma pack(pop)

typedef struct {
    uint32_t cbStruct, fdwStatus;
    uintptr_t dwUser;
    unsigned char *pbSrc;
    uint32_t cbSrcLength, cbSrcLengthUsed;
    uintptr_t dwSrcUser;
    unsigned char *pbDst;
    uint32_t cbDstLength, cbDstLengthUsed;
    uintptr_t dwDstUser;
} ACMSTREAMHEADER;

#define ACM_MAGIC 0x41434D33u

typedef struct {
    uint32_t magic;
    mpg123_handle *mh;
    long rate;
    int channels;
    uint32_t mp3_bytes_per_sec;
} acm_stream_t;

static int is_mp3(const WAVEFORMATEX *f)
{
    return f && f->wFormatTag == WAVE_FORMAT_MPEGLAYER3 && f->nChannels >= 1 && f->nChannels <= 2 &&
           f->nSamplesPerSec;
}

static int pcm_for(const WAVEFORMATEX *mp3, const WAVEFORMATEX *pcm)
{
    return pcm && pcm->wFormatTag == WAVE_FORMAT_PCM && pcm->wBitsPerSample == 16 &&
           pcm->nChannels == mp3->nChannels && pcm->nSamplesPerSec == mp3->nSamplesPerSec;
}

/* Suggests 16-bit PCM of the MP3's rate and channels; fields the flags pin must agree. */
EXPORT int acmFormatSuggest(void *had, const WAVEFORMATEX *src, WAVEFORMATEX *dst, uint32_t cb, uint32_t flags)
{
    (void)had;
    if (!src || !dst || cb < 16)
        return MMSYSERR_INVALPARAM;
    if (!is_mp3(src))
        return ACMERR_NOTPOSSIBLE;
    if (((flags & ACM_FORMATSUGGESTF_WFORMATTAG) && dst->wFormatTag != WAVE_FORMAT_PCM) ||
        ((flags & ACM_FORMATSUGGESTF_NCHANNELS) && dst->nChannels != src->nChannels) ||
        ((flags & ACM_FORMATSUGGESTF_NSAMPLESPERSEC) && dst->nSamplesPerSec != src->nSamplesPerSec) ||
        ((flags & ACM_FORMATSUGGESTF_WBITSPERSAMPLE) && dst->wBitsPerSample != 16))
        return ACMERR_NOTPOSSIBLE;
    WAVEFORMATEX pcm = { WAVE_FORMAT_PCM, src->nChannels, src->nSamplesPerSec,
                         src->nSamplesPerSec * src->nChannels * 2u, (uint16_t)(src->nChannels * 2), 16, 0 };
    memcpy(dst, &pcm, cb < sizeof pcm ? cb : sizeof pcm);
    return MMSYSERR_NOERROR;
}

static mpg123_handle *new_decoder(long rate, int channels)
{
    mpg123_handle *mh = mpg123_new(NULL, NULL);
    if (!mh)
        return NULL;
    mpg123_param(mh, MPG123_ADD_FLAGS, MPG123_QUIET, 0);
    mpg123_param(mh, MPG123_REMOVE_FLAGS, MPG123_GAPLESS, 0); /* every frame gives its samples */
    mpg123_format_none(mh);
    if (mpg123_format(mh, rate, channels == 1 ? MPG123_MONO : MPG123_STEREO, MPG123_ENC_SIGNED_16) != MPG123_OK ||
        mpg123_open_feed(mh) != MPG123_OK) {
        mpg123_delete(mh);
        return NULL;
    }
    return mh;
}

EXPORT int acmStreamOpen(void **phas, void *had, const WAVEFORMATEX *src, const WAVEFORMATEX *dst, void *filter,
                         uintptr_t callback, uintptr_t instance, uint32_t flags)
{
    (void)had; (void)filter; (void)callback; (void)instance;
    if (!is_mp3(src) || !pcm_for(src, dst))
        return ACMERR_NOTPOSSIBLE;
    if (flags & ACM_STREAMOPENF_QUERY)
        return MMSYSERR_NOERROR;
    if (!phas)
        return MMSYSERR_INVALPARAM;
#if MPG123_API_VERSION < 46
    mpg123_init();
#endif
    acm_stream_t *s = calloc(1, sizeof *s);
    if (!s)
        return MMSYSERR_NOMEM;
    s->magic = ACM_MAGIC;
    s->rate = (long)src->nSamplesPerSec;
    s->channels = src->nChannels;
    s->mp3_bytes_per_sec = src->nAvgBytesPerSec ? src->nAvgBytesPerSec : 1000;
    s->mh = new_decoder(s->rate, s->channels);
    if (!s->mh) {
        free(s);
        return ACMERR_NOTPOSSIBLE;
    }
    *phas = s;
    return MMSYSERR_NOERROR;
}

static acm_stream_t *stream_of(void *has)
{
    acm_stream_t *s = has;
    return s && s->magic == ACM_MAGIC ? s : NULL;
}

EXPORT int acmStreamClose(void *has, uint32_t flags)
{
    (void)flags;
    acm_stream_t *s = stream_of(has);
    if (!s)
        return MMSYSERR_INVALHANDLE;
    mpg123_delete(s->mh);
    s->magic = 0;
    free(s);
    return MMSYSERR_NOERROR;
}

/* PCM room for a given amount of MP3 (twice the average ratio, and at least eight frames), or
 * the MP3 that a given amount of PCM needs. */
EXPORT int acmStreamSize(void *has, uint32_t input, uint32_t *output, uint32_t flags)
{
    acm_stream_t *s = stream_of(has);
    if (!s)
        return MMSYSERR_INVALHANDLE;
    if (!output)
        return MMSYSERR_INVALPARAM;
    uint64_t pcm_per_sec = (uint64_t)s->rate * s->channels * 2;
    uint64_t n;
    if (flags & ACM_STREAMSIZEF_DESTINATION) {
        n = (uint64_t)input * s->mp3_bytes_per_sec / pcm_per_sec;
    } else {
        n = (uint64_t)input * pcm_per_sec * 2 / s->mp3_bytes_per_sec;
        uint64_t frames8 = 8u * 1152u * s->channels * 2u;
        if (n < frames8)
            n = frames8;
    }
    *output = n > 0x7FFFFFFF ? 0x7FFFFFFF : (uint32_t)n;
    return MMSYSERR_NOERROR;
}

EXPORT int acmStreamPrepareHeader(void *has, ACMSTREAMHEADER *h, uint32_t flags)
{
    (void)flags;
    if (!stream_of(has))
        return MMSYSERR_INVALHANDLE;
    if (!h)
        return MMSYSERR_INVALPARAM;
    h->fdwStatus |= STATUSF_PREPARED;
    return MMSYSERR_NOERROR;
}

EXPORT int acmStreamUnprepareHeader(void *has, ACMSTREAMHEADER *h, uint32_t flags)
{
    (void)flags;
    if (!stream_of(has))
        return MMSYSERR_INVALHANDLE;
    if (!h)
        return MMSYSERR_INVALPARAM;
    h->fdwStatus &= ~STATUSF_PREPARED;
    return MMSYSERR_NOERROR;
}

/* Feeds all the MP3 bytes to the decoder and returns the PCM it has ready (what does not fit
 * stays in the decoder for the next call). START (after a seek) begins a new decoder. */
EXPORT int acmStreamConvert(void *has, ACMSTREAMHEADER *h, uint32_t flags)
{
    acm_stream_t *s = stream_of(has);
    if (!s)
        return MMSYSERR_INVALHANDLE;
    if (!h)
        return MMSYSERR_INVALPARAM;
    if (!(h->fdwStatus & STATUSF_PREPARED))
        return ACMERR_UNPREPARED;
    if (flags & ACM_STREAMCONVERTF_START) {
        mpg123_handle *mh = new_decoder(s->rate, s->channels);
        if (!mh)
            return ACMERR_NOTPOSSIBLE;
        mpg123_delete(s->mh);
        s->mh = mh;
    }
    size_t total = 0, done = 0;
    int ret = mpg123_decode(s->mh, h->pbSrc, h->cbSrcLength, h->pbDst, h->cbDstLength, &done);
    total += done;
    while ((ret == MPG123_OK || ret == MPG123_NEW_FORMAT) && total < h->cbDstLength) {
        ret = mpg123_decode(s->mh, NULL, 0, h->pbDst + total, h->cbDstLength - total, &done);
        total += done;
        if (done == 0 && ret == MPG123_OK)
            break;
    }
    h->cbSrcLengthUsed = h->cbSrcLength;
    h->cbDstLengthUsed = (uint32_t)total;
    h->fdwStatus |= STATUSF_DONE;
    return MMSYSERR_NOERROR;
}
